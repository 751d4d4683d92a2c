''' <summary>
''' Edits one scheduled event held in EventSettings. On load, its event type, trigger type, signed
''' offset, day bitmask and two action values are copied into radio buttons, spin boxes and check
''' boxes, and raw values are shown in debug labels. OK_Button_Click rebuilds those fields from the
''' controls and closes with DialogResult OK. The hours and minutes boxes also write Hrs, Mins and
''' Seconds as they change, so the struct is partly updated before OK. The sun-trigger radios show a
''' shared Before/After panel, which the tab handler moves onto whichever of the event-type or time
''' tabs is selected.
''' </summary>
Public Class OutputType_Dialog
    ''' <summary>
    ''' Load reads every field from it and OK writes them back; the spin box handlers also change
    ''' Hrs, Mins and Seconds in it.
    ''' </summary>
    Public EventSettings As structSchedEvent
    ''' <summary>
    ''' Used only in the window title.
    ''' </summary>
    Public EventNumber As Int16 = 1

    Private Sub OutputType_Dialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Drops the tab page at index 5 on every load; the tab handler below uses indices 1 and 2,
        ' which come before it.
        TabControl.TabPages.Remove(TabControl.TabPages(5))

        Me.Text = "Scheduled Event Settings (Event " & EventNumber & ")"

        ' Sets the Etypes
        If EventSettings.etype = 0 Then
            ' Codes 0 to 3 have their own buttons; any other value, 4 included, selects the
            ' LumaNet preset button, and OK writes 4 for it.
            rb_DMX_Output.Checked = True
        ElseIf EventSettings.etype = 1 Then
            rb_LN_Input.Checked = True
        ElseIf EventSettings.etype = 2 Then
            rb_ConnectRooms.Checked = True
        ElseIf EventSettings.etype = 3 Then
            rb_SeparateRooms.Checked = True
        Else
            rb_LumaNetPreset.Checked = True
        End If

        ' Sets the TTYPE e.g. Sunrise, Dark, etc.
        If EventSettings.ttype = 0 Then
            ' Checking a sun trigger here raises rb_Dawn_CheckedChanged while Seconds still holds
            ' its stored sign; unknown codes fall back to local time, as code 0 does.
            rb_LocalTime.Checked = True
        ElseIf EventSettings.ttype = 1 Then
            rb_Dawn.Checked = True
        ElseIf EventSettings.ttype = 2 Then
            rb_Sunrise.Checked = True
        ElseIf EventSettings.ttype = 3 Then
            rb_Sunset.Checked = True
        ElseIf EventSettings.ttype = 4 Then
            rb_Dark.Checked = True
        Else
            rb_LocalTime.Checked = True
        End If

        ' Sets the time
        Dim seconds, mins, hours As Long


        seconds = EventSettings.Seconds
        If seconds < 0 Then rb_Before.Checked = True
        ' The square root of the square gives the magnitude, since the sign was already used
        ' above. Example: Seconds = -5430 gives 5430, then 30 leftover seconds, 30 minutes and 1
        ' hour, so the boxes show 1:30 with Before checked; leftover seconds are not shown.
        Dim totseconds As Long = CLng(Math.Sqrt((seconds * seconds)))
        seconds = totseconds Mod 60
        mins = totseconds - seconds
        mins = CLng((mins Mod 3600) / 60)
        hours = totseconds - seconds - (mins * 60)
        hours = CLng(hours / 3600)

        ' Setting these boxes raises their ValueChanged handlers when the value differs, which
        ' rewrite Hrs, Mins and Seconds in EventSettings from the box values, so the Seconds label
        ' below can show the rewritten value.
        nud_Hours.Value = hours
        nud_Mins.Value = mins


        ' Sets the day
        Dim DayMask As String = Convert.ToString(EventSettings.daymask, 2).PadLeft(7, "0"c)

        ' The mask is read as seven binary digits, most significant first, so index 6 is bit 0
        ' (Sunday) and index 0 is bit 6 (Saturday); a daymask of 65 gives 1000001, ticking Sunday
        ' and Saturday.
        If DayMask.Substring(6, 1) = "1" Then
            chkSunday.Checked = True
        Else
            chkSunday.Checked = False
        End If

        If DayMask.Substring(5, 1) = "1" Then
            chkMonday.Checked = True
        Else
            chkMonday.Checked = False
        End If

        If DayMask.Substring(4, 1) = "1" Then
            chkTuesday.Checked = True
        Else
            chkTuesday.Checked = False
        End If

        If DayMask.Substring(3, 1) = "1" Then
            chkWednesday.Checked = True
        Else
            chkWednesday.Checked = False
        End If

        If DayMask.Substring(2, 1) = "1" Then
            chkThursday.Checked = True
        Else
            chkThursday.Checked = False
        End If

        If DayMask.Substring(1, 1) = "1" Then
            chkFriday.Checked = True
        Else
            chkFriday.Checked = False
        End If

        If DayMask.Substring(0, 1) = "1" Then
            chkSaturday.Checked = True
        Else
            chkSaturday.Checked = False
        End If

        'Sets action
        Try
            ' Assigning a value outside the spin box range, or reading a missing Data entry,
            ' throws, and the catch falls back to 1.
            nud_Address.Value = EventSettings.Data(1)
        Catch ex As Exception
            nud_Address.Value = 1
        End Try
        Try
            nud_Switch.Value = EventSettings.Data(2)
        Catch ex As Exception
            nud_Switch.Value = 1
        End Try


        ' Sets the debug values

        lblRuntime.Text = EventSettings.Runtime
        ' Raw field values for debugging, converted implicitly to text.
        lblSeconds.Text = EventSettings.Seconds
        lblWday.Text = EventSettings.Wday
        lblHrs.Text = EventSettings.Hrs
        lblMins.Text = EventSettings.Mins
        lbletype.Text = EventSettings.etype
        lblflag.Text = EventSettings.flag
        lblttype.Text = EventSettings.ttype
        lbldaymask.Text = EventSettings.daymask
        lbllen.Text = EventSettings.len
        lbldata1.Text = EventSettings.Data(1)
        lbldata2.Text = EventSettings.Data(2)

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Sets the event type
        If rb_DMX_Output.Checked = True Then
            EventSettings.etype = 0
        ElseIf rb_LN_Input.Checked = True Then
            EventSettings.etype = 1
        ElseIf rb_ConnectRooms.Checked = True Then
            EventSettings.etype = 2
        ElseIf rb_SeparateRooms.Checked = True Then
            EventSettings.etype = 3
        Else
            ' Reached when only the LumaNet preset button is checked.
            EventSettings.etype = 4
        End If

        'Determine trigger/action type
        If rb_Dawn.Checked = True Then
            EventSettings.ttype = 1
        ElseIf rb_Sunrise.Checked = True Then
            EventSettings.ttype = 2
        ElseIf rb_Sunset.Checked = True Then
            EventSettings.ttype = 3
        ElseIf rb_Dark.Checked = True Then
            EventSettings.ttype = 4
        Else
            ' Local time, the default, stores 0.
            EventSettings.ttype = 0
        End If

        ' Calculate number of seconds
        EventSettings.Mins = Convert.ToInt16(nud_Mins.Value)
        ' Hrs is not read from its box here; it holds what nud_Hours_ValueChanged last stored.
        ' Example: 1 hour 30 minutes gives 30*60 + 3600 = 5400.
        EventSettings.Seconds = (EventSettings.Mins * 60) + (EventSettings.Hrs * 60 * 60)
        ' Only sun-relative triggers carry a sign, so 1:30 before sunset stores -5400, while local
        ' time stays positive even if Before was left checked.
        If rb_Before.Checked = True And EventSettings.ttype <> 0 Then EventSettings.Seconds = -EventSettings.Seconds


        ' Build daymask
        Dim daymask As Int16 = 0
        ' Each day adds its own bit, the inverse of the decoding in Load; Monday and Friday give 2
        ' + 32 = 34.
        If chkSunday.Checked = True Then daymask = daymask + 1
        If chkMonday.Checked = True Then daymask = daymask + 2
        If chkTuesday.Checked = True Then daymask = daymask + 4
        If chkWednesday.Checked = True Then daymask = daymask + 8
        If chkThursday.Checked = True Then daymask = daymask + 16
        If chkFriday.Checked = True Then daymask = daymask + 32
        If chkSaturday.Checked = True Then daymask = daymask + 64

        EventSettings.daymask = daymask

        'Set action
        Array.Clear(EventSettings.Data, 0, EventSettings.Data.Length)
        ' Clearing first zeroes every other Data entry, so only the address and switch values
        ' remain set.
        EventSettings.Data(1) = Convert.ToInt16(nud_Address.Value)
        EventSettings.Data(2) = Convert.ToInt16(nud_Switch.Value)


        ' Setting DialogResult before Close lets the code that showed the dialog tell OK from a
        ' cancel.
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub nud_Mins_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_Mins.ValueChanged
        EventSettings.Mins = Convert.ToInt16(nud_Mins.Value)
        ' Keeps Seconds unsigned and in step with the boxes while the user edits; OK negates it
        ' later when Before applies.
        EventSettings.Seconds = (EventSettings.Mins * 60) + (EventSettings.Hrs * 60 * 60)
    End Sub

    Private Sub nud_Hours_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_Hours.ValueChanged
        EventSettings.Hrs = Convert.ToInt16(nud_Hours.Value)
        EventSettings.Seconds = (EventSettings.Mins * 60) + (EventSettings.Hrs * 60 * 60)
    End Sub

    Private Sub rb_LocalTime_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_LocalTime.CheckedChanged
        ' Local time has no offset direction, so the Before/After panel is hidden; the event for
        ' the button losing its check does nothing.
        If sender.checked = True Then pan_BeforeAfter.Visible = False
    End Sub

    ''' <summary>
    ''' One handler serves all four sun triggers. It shows the direction from the sign of Seconds
    ''' while the dialog loads, and keeps Before once chosen, since the spin boxes make Seconds
    ''' unsigned.
    ''' </summary>
    Private Sub rb_Dawn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_Dawn.CheckedChanged, rb_Sunrise.CheckedChanged, rb_Sunset.CheckedChanged, rb_Dark.CheckedChanged

        ' CheckedChanged also fires for the button losing its check, so only the newly checked one
        ' acts.
        If sender.checked = True Then
            pan_BeforeAfter.Visible = True
            If EventSettings.Seconds < 0 OrElse rb_Before.Checked Then
                rb_Before.Checked = True
            Else
                rb_After.Checked = True
            End If
        End If

    End Sub

    Private Sub TabControl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl.SelectedIndexChanged

        If TabControl.SelectedIndex = 1 Then
            ' Adding the control to another tab moves it out of its current parent, so one
            ' Before/After panel follows the user between the event type and time tabs.
            tp_EventType.Controls.Add(pan_BeforeAfter)
        ElseIf TabControl.SelectedIndex = 2 Then
            tp_Time.Controls.Add(pan_BeforeAfter)
        End If

    End Sub
End Class
