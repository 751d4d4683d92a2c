''' <summary>
''' A modal dialog that edits a signed time zone offset in minutes, a daylight-saving choice, and a
''' latitude/longitude. The time zone combo's item index is mapped to minute offsets, positive for
''' indices 1 to 16 and negative for 17 to 26. The position is held in four numeric up-downs plus
''' two toggle buttons whose captions carry the hemispheres, and GetSet_LonLat turns these into one
''' text and parses that text back. The town picker feeds its label text through that same setter,
''' and OK or Cancel sets DialogResult for the caller.
''' </summary>
Public Class TimeAndLocation

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Setting DialogResult before Close makes the caller's ShowDialog return OK, which tells
        ' it the properties hold accepted values.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The combo index is mapped to an offset in minutes, so index 4 reads as 210 and index 25
    ''' reads as -210. This table must stay in step with the setter's table and with the order of
    ''' the combo's items. No selection (-1) or any index above 26 reads as 0.
    ''' </summary>
    Public Property GetSet_TimeZone() As Integer
        Get
            Select Case cb_TimeZone.SelectedIndex
                Case 0
                    Return 0
                Case 1
                    Return 60
                Case 2
                    Return 120
                Case 3
                    Return 180
                Case 4
                    Return 210
                Case 5
                    Return 240
                Case 6
                    Return 270
                Case 7
                    Return 300
                Case 8
                    Return 330
                Case 9
                    Return 360
                Case 10
                    Return 390
                Case 11
                    Return 420
                Case 12
                    Return 480
                Case 13
                    Return 540
                Case 14
                    Return 570
                Case 15
                    Return 600
                Case 16
                    Return 720
                Case 17
                    Return -1 * (660)
                Case 18
                    Return -1 * (600)
                Case 19
                    Return -1 * (540)
                Case 20
                    Return -1 * (480)
                Case 21
                    Return -1 * (420)
                Case 22
                    Return -1 * (360)
                Case 23
                    Return -1 * (300)
                Case 24
                    Return -1 * (240)
                Case 25
                    Return -1 * (210)
                Case 26
                    Return -1 * (180)
                Case Else
                    Return 0
            End Select

        End Get
        Set(ByVal Value As Integer)
            ' This is the inverse of the getter's table. Any value not listed, such as 45, selects
            ' index 0, so reading the property back gives 0 rather than the value that was set.
            Select Case Value
                Case 0
                    cb_TimeZone.SelectedIndex = 0
                Case 60
                    cb_TimeZone.SelectedIndex = 1
                Case 120
                    cb_TimeZone.SelectedIndex = 2
                Case 180
                    cb_TimeZone.SelectedIndex = 3
                Case 210
                    cb_TimeZone.SelectedIndex = 4
                Case 240
                    cb_TimeZone.SelectedIndex = 5
                Case 270
                    cb_TimeZone.SelectedIndex = 6
                Case 300
                    cb_TimeZone.SelectedIndex = 7
                Case 330
                    cb_TimeZone.SelectedIndex = 8
                Case 360
                    cb_TimeZone.SelectedIndex = 9
                Case 390
                    cb_TimeZone.SelectedIndex = 10
                Case 420
                    cb_TimeZone.SelectedIndex = 11
                Case 480
                    cb_TimeZone.SelectedIndex = 12
                Case 540
                    cb_TimeZone.SelectedIndex = 13
                Case 570
                    cb_TimeZone.SelectedIndex = 14
                Case 600
                    cb_TimeZone.SelectedIndex = 15
                Case 720
                    cb_TimeZone.SelectedIndex = 16
                Case -1 * (660)
                    cb_TimeZone.SelectedIndex = 17
                Case -1 * (600)
                    cb_TimeZone.SelectedIndex = 18
                Case -1 * (540)
                    cb_TimeZone.SelectedIndex = 19
                Case -1 * (480)
                    cb_TimeZone.SelectedIndex = 20
                Case -1 * (420)
                    cb_TimeZone.SelectedIndex = 21
                Case -1 * (360)
                    cb_TimeZone.SelectedIndex = 22
                Case -1 * (300)
                    cb_TimeZone.SelectedIndex = 23
                Case -1 * (240)
                    cb_TimeZone.SelectedIndex = 24
                Case -1 * (210)
                    cb_TimeZone.SelectedIndex = 25
                Case -1 * (180)
                    cb_TimeZone.SelectedIndex = 26
                Case Else
                    cb_TimeZone.SelectedIndex = 0
            End Select
        End Set
    End Property

    Public Function Get_TimeZone_text() As String

        Dim txt As String

        Try
            ' SelectedIndex is -1 when nothing is chosen, so Items(-1) throws and the method
            ' returns "Error" instead.
            Dim SelectedIndex As Integer = cb_TimeZone.SelectedIndex

            txt = cb_TimeZone.Items(SelectedIndex).ToString

        Catch ex As Exception

            Return "Error"

        End Try

        Return txt

    End Function


    Public Property GetSet_DayLightSaving() As Integer
        Get
            ' The raw index is passed through unchanged, with no mapping table as the time zone
            ' has.
            Return cb_DaylightSaving.SelectedIndex
        End Get
        Set(ByVal Value As Integer)
            ' A value of -1 clears the selection, and an index past the last item makes the
            ' ComboBox throw.
            cb_DaylightSaving.SelectedIndex = Value
        End Set
    End Property

    Public Function Get_DayLightSaving_Text() As String

        Try
            ' As with the time zone text, having no selection ends in the "Error" result.
            Dim txt As String = CStr(cb_DaylightSaving.Items(cb_DaylightSaving.SelectedIndex))
            Return txt
        Catch ex As Exception
            Return "Error"
        End Try

    End Function

    ''' <summary>
    ''' Order is lat degrees, lat minutes, long degrees, long minutes, each minutes followed by the
    ''' hemisphere letter that its button caption shows, e.g. "52°40'N  5°10'W".
    ''' </summary>
    Public Property GetSet_LonLat() As String
        Get
            Dim Text As String = ""
            Text = CStr(nud_LatDegs.Value) & Chr(176)
            ' Substring(0, 1) keeps only the first letter of the "North" or "South" caption, which
            ' is the letter the setter looks for.
            Text = Text & CStr(nud_LatMins.Value) & "'" & cmd_NORTHnotSOUTH.Text.Substring(0, 1) & "  "
            Text = Text & CStr(nud_LongDegs.Value) & Chr(176)
            ' With 52, 40, 5 and 10 and the captions North and West, the result is "52°40'N
            ' 5°10'W", with two spaces between the parts.
            Text = Text & CStr(nud_LongMins.Value) & "'" & cmd_EASTnotWEST.Text.Substring(0, 1)
            Return Text
        End Get
        Set(ByVal Value As String)
            Dim chars() As String
            ' Spaces are removed first, so "52°40'N  5°10'W" becomes "52°40'N5°10'W". Splitting
            ' that on N, S, E, W, the apostrophe and the degree sign, with empty entries dropped,
            ' yields "52", "40", "5", "10".
            Dim Text As String = Value.Replace(" ", "")

            chars = New String(5) {"N", "S", "E", "W", "'", Chr(176)}

            ' get degrees and minutes 
            Dim Text_array() As String = Text.Split(chars, StringSplitOptions.RemoveEmptyEntries)

            ' Non-numeric parts, or values above the designer maximums (90 degrees of latitude,
            ' 179 of longitude, 59 minutes), make these assignments throw.
            nud_LatDegs.Value = CType(Text_array(0), Decimal)
            ' If the text has fewer than four numeric parts, indexing Text_array throws, but the
            ' latitude degrees already assigned stay changed.
            nud_LatMins.Value = CType(Text_array(1), Decimal)

            nud_LongDegs.Value = CType(Text_array(2), Decimal)
            nud_LongMins.Value = CType(Text_array(3), Decimal)

            ' The whole original Value is searched, so an "N" anywhere picks North. Any text
            ' without one, even text with no hemisphere letter at all, gives South.
            If Value.Contains("N") Then
                cmd_NORTHnotSOUTH.Text = "North"
            Else
                cmd_NORTHnotSOUTH.Text = "South"
            End If

            ' Likewise, East is the result whenever no "W" appears anywhere in the text.
            If Value.Contains("W") Then
                cmd_EASTnotWEST.Text = "West"
            Else
                cmd_EASTnotWEST.Text = "East"
            End If

        End Set
    End Property

    Private Sub cmd_NORTHnotSOUTH_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_NORTHnotSOUTH.Click
        ' The caption is compared exactly, so any caption other than "North" becomes "North". The
        ' getter depends on these captions starting with N, S, E or W.
        If cmd_NORTHnotSOUTH.Text = "North" Then
            cmd_NORTHnotSOUTH.Text = "South"
        Else
            cmd_NORTHnotSOUTH.Text = "North"
        End If
    End Sub

    Private Sub cmd_EASTnotWEST_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_EASTnotWEST.Click
        If cmd_EASTnotWEST.Text = "West" Then
            cmd_EASTnotWEST.Text = "East"
        Else
            cmd_EASTnotWEST.Text = "West"
        End If
    End Sub

    Private Sub cmd_SelectTown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_SelectTown.Click
        ' A new picker form is created on each click, and its cb_Town and lbl_LongLat controls are
        ' read directly after it closes.
        Dim TownDialog As New TimeAndLocationSettings
        ' The chosen town's coordinates are shown in lbl_LongLat in the form GetSet_LonLat reads.
        If TownDialog.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso TownDialog.cb_Town.SelectedIndex >= 0 Then
            ' A label text that does not split into four numbers within the up-down limits makes
            ' this assignment throw inside the click handler.
            GetSet_LonLat = TownDialog.lbl_LongLat.Text
        End If
    End Sub

    Private Sub TimeAndLocation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Load runs when the form is first shown, so this value replaces anything assigned to
        ' SystemTime or SystemDate before ShowDialog.
        Dim dateDefault As New DateTime(1800, 1, 1)

        SystemTime.Value = dateDefault
        SystemDate.Value = dateDefault

    End Sub
End Class
