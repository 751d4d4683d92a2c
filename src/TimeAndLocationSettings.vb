''' <summary>
''' Loads an embedded resource whose first line lists countries and whose later lines are town
''' records, fills a country list, then the chosen country's towns, and shows the chosen town's
''' coordinate fields. Load builds the shared arrays that both selection handlers read.
''' </summary>
Public Class TimeAndLocationSettings
    Dim arrTownLocations(1, 9) As Object
    Dim arrCountrys() As String
    Dim arrTownNamesString() As String

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub TimeAndLocationSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Import data of town names and country longitude latitude from citys.txt
        Dim TownList As String = My.Resources.My_World_Citys

        ' Element 0 is the comma-separated country list; each later element is one town record.
        Dim arr As String() = TownList.Split(vbCr)

        cb_Country.Items.Clear()
        cb_Town.Items.Clear()

        ' One row per town record; columns 0 to 8 are filled, column 9 is not.
        ReDim Me.arrTownLocations(arr.Length - 2, 9)

        'Put into a 2 dimensional array of each row in the file
        Dim tempArray() As String
        ReDim Me.arrCountrys(arr(0).Split(",").Length - 1)
        Me.arrCountrys = arr(0).Split(",")
        ' Sorting before arrTownNamesString is built and the combo box is filled keeps each
        ' country's combo index equal to its arrTownNamesString index.
        Array.Sort(arrCountrys)

        'redefine new array to 1d
        ReDim Me.arrTownNamesString(Me.arrCountrys.Length - 1)

        Dim rowCount As Short = arr.Length - 1
        For i As Integer = 1 To rowCount
            tempArray = arr(i).Split(",")
            Me.arrTownLocations(i - 1, 0) = tempArray(0)
            Me.arrTownLocations(i - 1, 1) = tempArray(1)
            Me.arrTownLocations(i - 1, 2) = tempArray(2)
            Me.arrTownLocations(i - 1, 3) = tempArray(3)
            Me.arrTownLocations(i - 1, 4) = tempArray(4)
            Me.arrTownLocations(i - 1, 5) = tempArray(5)
            Me.arrTownLocations(i - 1, 6) = tempArray(6)
            Me.arrTownLocations(i - 1, 7) = tempArray(7)
            Me.arrTownLocations(i - 1, 8) = tempArray(8)
        Next

        Dim x, L As Short
        'Add the towns that are within a country together devided by a comma
        For x = 0 To arrCountrys.Length - 1
            For L = 0 To rowCount - 1
                If arrTownLocations(L, 1) = arrCountrys(x) Then
                    ' Towns A and B of one country give "A,B," until the trailing comma is
                    ' trimmed.
                    arrTownNamesString(x) += (arrTownLocations(L, 0) & ",")

                End If

            Next
            ' A country with no towns leaves its entry Nothing, so TrimEnd throws and the entry
            ' stays Nothing.
            Try
                arrTownNamesString(x) = arrTownNamesString(x).TrimEnd(",")
            Catch ex As Exception

            End Try

        Next
        'Add names to two dropdown lists
        cb_Country.Items.Clear()
        cb_Country.Items.AddRange(arrCountrys)

    End Sub

    Private Sub cb_Country_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Country.SelectedIndexChanged
        Dim index As Short = cb_Country.SelectedIndex
        cb_Town.Visible = True
        cb_Town.Text = "Please select a Town"
        cb_Town.Items.Clear()
        ' The index works directly because both lists follow the sorted country order.
        cb_Town.Items.AddRange(arrTownNamesString(index).Split(","))
    End Sub

    Private Sub cb_Town_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Town.SelectedIndexChanged
        Dim index As Short = cb_Town.SelectedIndex
        ' A cleared town list raises this with no town chosen.
        If index < 0 Then Exit Sub
        Dim x As Short
        Dim town As String = cb_Town.Items(index)
        Dim Country As String = cb_Country.Text
        ' Total elements divided by the ten columns gives the row count, e.g. 50 elements give 5
        ' rows.
        Dim length As Short = arrTownLocations.Length / 10
        For x = 0 To length - 1
            If arrTownLocations(x, 0) = town Then
                ' If several rows match both town and country, the last one sets the label.
                If arrTownLocations(x, 1) = Country Then
                    ' Columns 2 to 4 are joined, then a space, then columns 5 to 7; column 8 is
                    ' not shown.
                    Me.lbl_LongLat.Text = arrTownLocations(x, 2) & arrTownLocations(x, 3) & arrTownLocations(x, 4) & " " & arrTownLocations(x, 5) & arrTownLocations(x, 6) & arrTownLocations(x, 7)
                End If
            End If

        Next

    End Sub

  
End Class
