''' <summary>
''' Edits the first schedule row through its dialogs and checks both what the row shows and the
''' bytes stored in the first event record of the image. Each dialog answer is set up before the
''' click that opens it, and the image is read again after each change.
''' </summary>
Public Class ScheduleEventTests

    ' Event records are 152 bytes from byte 25088, numbered from 1.
    Private Const Event1 As Integer = 25088 + 152

    <Fact>
    Public Sub EditingARow_RedrawsItStoresTheEventAndEnablesWrite_UntickingStoresItDisabled()
        Dim Main As Form1 = Ui.StartWithFile(TimeClock.My.Resources.DemoSetup)
        ' The first row in pan_Events maps to event record 1 at Event1.
        Dim Row As SchedEvent = Ui.Run(Function() CType(Main.pan_Events.Controls(0), SchedEvent))
        Ui.Answer(Of OutputType_Dialog)(Sub(Dialog)
                                            Dialog.rb_Sunset.Checked = True
                                            Dialog.rb_Before.Checked = True
                                            Dialog.nud_Hours.Value = 0
                                            Dialog.nud_Mins.Value = 45
                                            For Each Day As CheckBox In {Dialog.chkSunday, Dialog.chkMonday, Dialog.chkWednesday, Dialog.chkFriday, Dialog.chkSaturday}
                                                Day.Checked = False
                                            Next
                                            Dialog.chkTuesday.Checked = True
                                            Dialog.chkThursday.Checked = True
                                            Dialog.nud_Address.Value = 7
                                            Dialog.nud_Switch.Value = 4
                                            Dialog.OK_Button.PerformClick()
                                        End Sub)
        ' Clicking the time cell opens the OutputType_Dialog answered above.
        Ui.Run(Sub() Ui.Raise(Row.Time, "Click", EventArgs.Empty))

        Ui.Run(Sub()
                   Assert.Equal({"Before Sunset", "00:45", "Action - Address 7, Switch 4"}, {Row.EventType.Text, Row.Time.Text, Row.Action.Text})
                   ' Only the ticked days, Tuesday and Thursday, stay enabled.
                   Assert.Equal({False, False, True, False, True, False, False}, {Row.Sunday.Enabled, Row.Monday.Enabled, Row.Tuesday.Enabled, Row.Wednesday.Enabled, Row.Thursday.Enabled, Row.Friday.Enabled, Row.Saturday.Enabled})
                   Assert.True(Main.cmd_WriteDataToNPC.Enabled)
               End Sub)
        ' 45 minutes before sunset is -2700 seconds. 2700 is hex A8C, and its 32-bit two's
        ' complement is FFFFF574.
        Dim Image() As Byte = Ui.Image(Main)
        ' Seconds -2700 (big-endian), flag 1 (enabled), trigger 3 (Sunset), days 4 + 16, address, switch.
        Assert.Equal(New Byte() {&HFF, &HFF, &HF5, &H74}, Image.Skip(Event1 + 4).Take(4).ToArray())
        Assert.Equal(New Byte() {1, 3, 20, 7, 4}, {Image(Event1 + 12), Image(Event1 + 13), Image(Event1 + 14), Image(Event1 + 25), Image(Event1 + 26)})

        ' Another sun trigger keeps the offset before it.
        Ui.Answer(Of OutputType_Dialog)(Sub(Dialog)
                                            Dialog.rb_Dark.Checked = True
                                            Dialog.OK_Button.PerformClick()
                                        End Sub)
        ' Clicking the event type opens the dialog again, and only the trigger is changed.
        Ui.Run(Sub() Ui.Raise(Row.EventType, "Click", EventArgs.Empty))
        Assert.Equal("Before Dark", Ui.Run(Function() Row.EventType.Text))
        Image = Ui.Image(Main)
        ' Trigger byte 4 is Dark, and the offset bytes are the same as before.
        Assert.Equal(New Byte() {&HFF, &HFF, &HF5, &H74, 4}, {Image(Event1 + 4), Image(Event1 + 5), Image(Event1 + 6), Image(Event1 + 7), Image(Event1 + 13)})

        Ui.Run(Sub() Row.Enable.Checked = False)
        ' Unticking Enable changes the flag byte from 1 to 2 at once, with no dialog.
        Assert.Equal(2, Ui.Image(Main)(Event1 + 12))
    End Sub

End Class
