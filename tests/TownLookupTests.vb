''' <summary>
''' Opens the time and location dialog on the demo image and drives its town lookup twice. The first
''' lookup records the coordinates shown for every country and town and ends without a town. The
''' second picks Rio de Janeiro, and the test checks that this reaches both the main label and the
''' configuration image. Three answers are queued before the one click at 117: first for
''' TimeAndLocation, then one for each lookup its cmd_SelectTown opens, in that order, because Ui
''' only answers the dialog at the head of the queue.
''' </summary>
Public Class TownLookupTests

    <Fact>
    Public Sub TownChosenInLookup_ReachesImageAndLocationLabel_AndEveryListedTownHasCoordinates()
        Dim Main As Form1 = Ui.StartWithDemo()
        Dim Shown As New Dictionary(Of String, String)
        Dim AfterNoTown As String = Nothing
        Ui.Answer(Of TimeAndLocation)(Sub(Dialog)
                                          Dialog.cmd_SelectTown.PerformClick()
                                          ' This is read between the two lookups, so it holds the
                                          ' value left by the lookup that ended with no town.
                                          AfterNoTown = Dialog.GetSet_LonLat
                                          Dialog.cmd_SelectTown.PerformClick()
                                          Dialog.OK_Button.PerformClick()
                                      End Sub)
        Ui.Answer(Of TimeAndLocationSettings)(Sub(Lookup)
                                                  For Country As Integer = 0 To Lookup.cb_Country.Items.Count - 1
                                                      Lookup.cb_Country.SelectedIndex = Country
                                                      For Town As Integer = 0 To Lookup.cb_Town.Items.Count - 1
                                                          Lookup.cb_Town.SelectedIndex = Town
                                                          ' Dictionary.Add throws on a repeated key, so a
                                                          ' country and town pair that is listed twice fails
                                                          ' the test.
                                                          Shown.Add(Lookup.cb_Country.Text & "/" & Lookup.cb_Town.Text, Lookup.lbl_LongLat.Text)
                                                      Next
                                                  Next
                                                  ' Another country clears the town: OK then changes nothing.
                                                  Lookup.cb_Country.SelectedItem = "Brazil"
                                                  Lookup.OK_Button.PerformClick()
                                              End Sub)
        Ui.Answer(Of TimeAndLocationSettings)(Sub(Lookup)
                                                  Lookup.cb_Country.SelectedItem = "Brazil"
                                                  Lookup.cb_Town.SelectedItem = "Rio de Janeiro"
                                                  Lookup.OK_Button.PerformClick()
                                              End Sub)
        ' This call blocks until all three queued dialogs have been answered and closed.
        Ui.Run(Sub() Main.cmd_TimeAndLocationSettings.PerformClick())

        Assert.Equal("52" & Chr(176) & "40'N  5" & Chr(176) & "10'W", AfterNoTown)
        ' Every town line of the list (all lines after the countries) shows coordinates.
        Assert.Equal(TimeClock.My.Resources.My_World_Citys.Split(vbCr).Length - 1, Shown.Count)
        ' Each lookup label must read like 22°54'S 43°12'W, with one space between the two parts;
        ' the main label at 124 uses two spaces.
        Assert.All(Shown.Values, Sub(LongLat) Assert.Matches("^\d+" & Chr(176) & "\d+'[NS] \d+" & Chr(176) & "\d+'[EW]$", LongLat))
        ' Bytes 86 to 89 of the image must hold 22, 54, 43 and 12, with 128 added to the two
        ' minute bytes, the same figures as the label's 22°54'S 43°12'W.
        Assert.Equal(New Byte() {22, 54 + 128, 43, 12 + 128}, Ui.Image(Main).Skip(86).Take(4).ToArray())
        Assert.Equal("22" & Chr(176) & "54'S  43" & Chr(176) & "12'W", Ui.Run(Function() Main.lbl_LongLat.Text))
    End Sub

End Class
