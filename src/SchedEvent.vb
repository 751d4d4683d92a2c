''' <summary>
''' A row control that shows one scheduled event's stored settings and opens an editing dialog for
''' them. SetupDisplay fills the row from EventSettings: output type, trigger type, time, day mask,
''' enabled flag and action. Clicking a label, or the row background, opens OutputType_Dialog on the
''' tab for that column. On OK, the dialog's settings replace EventSettings, the row is redrawn and
''' event_SettingsChanged is raised. Toggling Enable also raises event_SettingsChanged, after it
''' rewrites flag and greys out or hides the row's controls.
''' </summary>
Public Class SchedEvent

    ''' <summary>
    ''' Event number for this row. It is passed to the dialog, and the setter also shows it in the
    ''' Number label.
    ''' </summary>
    Private intNumber As Int16 = 1
    Private NPC_Settings As New NPC_Settings

    Public EventSettings As structSchedEvent

    Public Property GetSet_EventNumber() As Int16
        Get
            Return intNumber
        End Get
        Set(ByVal value As Int16)
            intNumber = value
            Number.Text = intNumber 'Display the new number
        End Set
    End Property

    ''' <summary>
    ''' The order matters: ChangeDisplayedTime adds "After "/"Before " to the EventType text, so
    ''' ChangeEventType must run first to reset that text. Setting Enable.Checked fires
    ''' Enable_CheckedChanged when the box's state changes, which rewrites flag and raises
    ''' event_SettingsChanged.
    ''' </summary>
    Public Sub SetupDisplay()
        ChangeOutputType(EventSettings.etype)
        ChangeEventType(EventSettings.ttype)
        ChangeDisplayedTime()
        DisplayedDays()
        ' Only flag 1 counts as enabled; any other value shows the row as disabled.
        If EventSettings.flag = 1 Then
            Enable.Checked = True
        Else
            Enable.Checked = False
        End If

        ChangeDisplayedAction()
    End Sub

    Private Sub ChangeOutputType(ByVal OutputType As Int16)
        ' Values outside 0 to 4 leave etype and the label as they were.
        If (OutputType < 0) Then Exit Sub 'Error Check
        If (OutputType > 4) Then Exit Sub 'Error Check

        EventSettings.etype = OutputType

        Select Case EventSettings.etype
            Case 0
                Me.OutputType.Text = "DMX Output"
            Case 1
                Me.OutputType.Text = "LN Input"
            Case 2
                Me.OutputType.Text = "Connect Rooms"
            Case 3
                Me.OutputType.Text = "Separate Rooms"
            Case 4
                Me.OutputType.Text = "LumaNet Preset"
        End Select
    End Sub

    Private Sub ChangeEventType(ByVal EventType As Int16)
        ' Values outside 0 to 4 leave ttype and the label as they were.
        If (EventType < 0) Then Exit Sub 'Error Check
        If (EventType > 4) Then Exit Sub 'Error Check

        EventSettings.ttype = EventType

        Select Case EventType
            Case 0
                Me.EventType.Text = "Local Time"
            Case 1
                Me.EventType.Text = "Dawn"
            Case 2
                Me.EventType.Text = "Sunrise"
            Case 3
                Me.EventType.Text = "Sunset"
            Case 4
                Me.EventType.Text = "Dark"
        End Select
    End Sub

    Private Sub ChangeDisplayedTime()
        Dim Negative As Boolean
        Dim TotalSeconds As Long = EventSettings.Seconds
        Dim Seconds As Long
        Dim Minutes As Long
        Dim Hours As Long
        Dim Time As String
        Dim Temp As String

        ' Type 0 treats Seconds as seconds after midnight. For example, 45296 gives Seconds 56,
        ' Minutes (45240 Mod 3600)/60 = 34 and Hours (45296-56-2040)/3600 = 12, shown as "12:34".
        ' The divisions come out exact because the seconds part is taken off first. Leftover
        ' seconds are dropped from the display and from Hrs/Mins.
        If EventSettings.ttype = 0 Then
            Seconds = EventSettings.Seconds Mod 60
            Minutes = EventSettings.Seconds - Seconds
            Minutes = (Minutes Mod 3600) / 60
            Hours = EventSettings.Seconds - Seconds - (Minutes * 60)
            Hours = Hours / 3600

            EventSettings.Hrs = Hours
            EventSettings.Mins = Minutes

            Time = Hours.ToString & ":"
            Temp = Minutes
            Temp = Temp.PadLeft(2, "0")
            Time = Time & Temp

            Me.Time.Text = Time
        Else
            ' Sun-based types treat Seconds as a signed offset. A negative value means before the
            ' sun event.
            Negative = False
            If TotalSeconds < 0 Then Negative = True
            ' Squaring and then taking the square root gives the absolute value. For example,
            ' -5400 becomes 5400, which gives 1 hour and 30 minutes, shown as "01:30" with "Before
            ' ".
            TotalSeconds = Math.Sqrt(TotalSeconds * TotalSeconds)

            Seconds = TotalSeconds Mod 60
            Minutes = TotalSeconds - Seconds
            Minutes = (Minutes Mod 3600) / 60
            Hours = TotalSeconds - Seconds - (Minutes * 60)
            Hours = Hours / 3600

            EventSettings.Hrs = Hours
            EventSettings.Mins = Minutes

            Time = ""
            Time = Time & Hours.ToString.PadLeft(2, "0") & ":" & Minutes.ToString.PadLeft(2, "0")

            If Negative = False Then
                Me.EventType.Text = "After " & Me.EventType.Text
            Else
                Me.EventType.Text = "Before " & Me.EventType.Text
            End If

            Me.Time.Text = Time
        End If

    End Sub
    'This changes the displayed days allowed for the Scheduled Event
    Private Sub DisplayedDays()
        ' The mask is written as 7 binary digits, with bit 0 at index 6. Index 6 (bit 0) is Sunday
        ' and index 0 (bit 6) is Saturday. For example, daymask 65 gives "1000001", which enables
        ' only Sunday and Saturday. The mask sets Enabled, while Enable_CheckedChanged sets
        ' Visible.
        Dim Binary As String = Convert.ToString(EventSettings.daymask, 2).PadLeft(7, "0")

        ' The one-character string is compared with the number 1 through VB's implicit conversion.
        If (Binary.Substring(6, 1)) = 1 Then
            Sunday.Enabled = True
        Else
            Sunday.Enabled = False
        End If

        If (Binary.Substring(5, 1)) = 1 Then
            Monday.Enabled = True
        Else
            Monday.Enabled = False
        End If

        If (Binary.Substring(4, 1)) = 1 Then
            Tuesday.Enabled = True
        Else
            Tuesday.Enabled = False
        End If

        If (Binary.Substring(3, 1)) = 1 Then
            Wednesday.Enabled = True
        Else
            Wednesday.Enabled = False
        End If

        If (Binary.Substring(2, 1)) = 1 Then
            Thursday.Enabled = True
        Else
            Thursday.Enabled = False
        End If

        If (Binary.Substring(1, 1)) = 1 Then
            Friday.Enabled = True
        Else
            Friday.Enabled = False
        End If

        If (Binary.Substring(0, 1)) = 1 Then
            Saturday.Enabled = True
        Else
            Saturday.Enabled = False
        End If

    End Sub
    'This changes the displayed action taken by the scheduled event
    'NOTE: VERY NPC SPECIFIC!!
    Private Sub ChangeDisplayedAction()
        Dim Action As String

        ' Data(1) is shown as the address and Data(2) as the switch. No other element of Data is
        ' displayed.
        Action = "Action - Address "
        Action = Action & EventSettings.Data(1).ToString

        'Switch
        Action = Action & ", Switch "
        Action = Action & EventSettings.Data(2).ToString

        Me.Action.Text = (Action)
    End Sub

    Private Sub ShowOutputTypeDialog(ByVal intTab As Int16)
        ' A disabled row opens no dialog.
        If Enable.Checked = False Then Exit Sub

        Dim DSettings As New OutputType_Dialog
        DSettings.EventSettings = Me.EventSettings
        DSettings.EventNumber = Me.intNumber

        ' Tab index by column: 0 output type, 1 trigger type, 2 time, 3 days, 4 action, and 5 for
        ' ShowAll and Number.
        DSettings.TabControl.SelectTab(intTab)


        'Ok this part can get confusing:
        'First, it was decided to use the .net designer
        ' which generated a weird post saving of dialog
        'box procedure.  Instead of showing a dialog,
        'filling the variables, and returning the values
        'when OK was pressed, - we avoided all that.

        'We setup the dialog with exisitng settings
        'All modifications to these settings happen in
        'the dialog.. and when OK is pressed,
        'we copy those settings into EventSettings

        Dim Result As System.Windows.Forms.DialogResult
        Result = DSettings.ShowDialog

        ' EventSettings is assigned from the dialog only on OK. The dialog is disposed whatever
        ' the result.
        If Result = DialogResult.OK Then
            'Store the settings
            EventSettings = DSettings.EventSettings

            'Update the display
            SetupDisplay()

            ' Listeners are told only after the row has been redrawn from the new settings.
            RaiseEvent event_SettingsChanged(Me)
        End If
        DSettings.Dispose()
    End Sub

    ''' <summary>
    ''' Raised after an OK in the dialog and on every change of Enable. The sender is this row.
    ''' </summary>
    Public Event event_SettingsChanged(ByVal sender As Object)

    Private Sub OutputType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutputType.Click
        ShowOutputTypeDialog(0)
    End Sub

    Private Sub EventType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EventType.Click
        ShowOutputTypeDialog(1)
    End Sub

    Private Sub Time_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Time.Click
        ShowOutputTypeDialog(2)
    End Sub

    Private Sub Day_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sunday.Click, Monday.Click, Tuesday.Click, Wednesday.Click, Thursday.Click, Friday.Click, Saturday.Click
        ShowOutputTypeDialog(3)
    End Sub

    Private Sub Action_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Action.Click
        ShowOutputTypeDialog(4)
    End Sub

    Private Sub ShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowAll.Click
        ShowOutputTypeDialog(5)
    End Sub

    Private Sub Number_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Number.Click
        ShowOutputTypeDialog(5)
    End Sub

    Private Sub SchedEvent_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Dim x As Integer
        ' MousePosition is in screen coordinates and is turned into this row's; clicks on the row
        ' background pick the tab of the column they fall in, matching the label click handlers.
        x = PointToClient(Control.MousePosition).X

        ' The thresholds are checked left to right. They rely on OutputType, EventType, Time,
        ' Sunday, Action and ShowAll lying in that order across the row.
        If x < Me.EventType.Location.X Then
            ShowOutputTypeDialog(0)
        ElseIf x < Me.Time.Location.X Then
            ShowOutputTypeDialog(1)
        ElseIf x < Me.Sunday.Location.X Then
            ShowOutputTypeDialog(2)
        ElseIf x < Me.Action.Location.X Then
            ShowOutputTypeDialog(3)
        ElseIf x < Me.ShowAll.Location.X Then
            ShowOutputTypeDialog(4)
        Else
            ShowOutputTypeDialog(5)
        End If
    End Sub

    Private Sub Enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Enable.CheckedChanged
        ' Labels are disabled but the day boxes are hidden. Whether each day box is Enabled is
        ' still set by the day mask.
        If Enable.Checked = True Then
            Number.Enabled = True
            EventType.Enabled = True
            OutputType.Enabled = True
            Time.Enabled = True
            Sunday.Visible = True
            Monday.Visible = True
            Tuesday.Visible = True
            Wednesday.Visible = True
            Thursday.Visible = True
            Friday.Visible = True
            Saturday.Visible = True
            Action.Enabled = True
        Else
            Number.Enabled = False
            EventType.Enabled = False
            OutputType.Enabled = False
            Time.Enabled = False
            Sunday.Visible = False
            Monday.Visible = False
            Tuesday.Visible = False
            Wednesday.Visible = False
            Thursday.Visible = False
            Friday.Visible = False
            Saturday.Visible = False
            Action.Enabled = False
        End If

        If Enable.Checked = True Then
            ' Unchecking stores 2, not 0. SetupDisplay treats any value but 1 as disabled.
            EventSettings.flag = 1
        Else
            EventSettings.flag = 2
        End If

        ' This is raised on every change of state, including when SetupDisplay changes Checked
        ' while loading.
        RaiseEvent event_SettingsChanged(Me)
    End Sub

End Class
