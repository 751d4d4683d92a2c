''' <summary>
''' Dialog that asks for a dotted IPv4 address. The caller sets GetSet_IP_Address, calls
''' ShowDialog, then reads GetSet_IP_Address after OK.
''' </summary>
Public Class Input_IP_Address

    Public Property GetSet_IP_Address() As String
        Get
            Return tb_IP_Address.Text
        End Get
        Set(ByVal value As String)
            tb_IP_Address.Text = value
        End Set
    End Property

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Callers store each part in a byte, so only four numbers from 0 to 255 are let through.
        Dim strParts() As String = tb_IP_Address.Text.Trim().Split(".")
        Dim bytParts(3) As Byte
        Dim bolValid As Boolean = (strParts.Length = 4)
        For i As Integer = 0 To strParts.Length - 1
            If bolValid Then bolValid = Byte.TryParse(strParts(i), bytParts(i))
        Next

        If Not bolValid Then
            MessageBox.Show("Please enter four numbers from 0 to 255 separated by dots, e.g. 192.168.1.10", "Zendarex Systems Ltd.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        tb_IP_Address.Text = String.Join(".", bytParts)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
