''' <summary>
''' Holds a hard-coded IP address, its mask and a DHCP yes/no choice, each exposed as a read/write
''' property so a caller can fill the form, show it and read the values back. The address and mask
''' live only in label text. Each change button opens an Input_IP_Address form seeded with the
''' current label and copies its value back only when that form returns OK. OK and Cancel set
''' DialogResult and close, so the caller decides from that result whether to use the values.
''' </summary>
Public Class NetworkSettings_Dialog

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Property GetSet_HardCoded_IP_Address() As String
        Get
            Return lbl_HardCodeIP_Address.Text
        End Get
        Set(ByVal value As String)
            lbl_HardCodeIP_Address.Text = value
        End Set
    End Property

    Public Property GetSet_HardCoded_IP_Mask() As String
        Get
            Return lbl_HardCodedIP_Mask.Text
        End Get
        Set(ByVal value As String)
            lbl_HardCodedIP_Mask.Text = value
        End Set
    End Property

    Public Property GetSet_DHCP_YESnNO() As Boolean
        Get
            ' Returns False whenever Yes is unchecked, including when neither button is checked.
            If rb_DHCP_Yes.Checked = True Then
                Return True
            End If
            Return False
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                rb_DHCP_Yes.Checked = True
            Else
                ' False is stored by checking No, not by directly unchecking Yes.
                rb_DHCP_No.Checked = True
            End If
        End Set
    End Property

    Private Sub cmd_ChangeIP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ChangeIP.Click
        Dim frm_InputIPAddress As New Input_IP_Address
        frm_InputIPAddress.GetSet_IP_Address = lbl_HardCodeIP_Address.Text
        frm_InputIPAddress.Text = "Input Hard Coded IP Address"
        Dim d_result As DialogResult = frm_InputIPAddress.ShowDialog
        ' Cancel or closing the input form leaves the label unchanged.
        If d_result = Windows.Forms.DialogResult.OK Then
            lbl_HardCodeIP_Address.Text = frm_InputIPAddress.GetSet_IP_Address
        End If
        ' A form shown with ShowDialog is not disposed on close, so it is disposed here after its
        ' value has been read.
        frm_InputIPAddress.Dispose()
    End Sub

    Private Sub cmd_ChangeMask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ChangeMask.Click
        Dim frm_InputIPAddress As New Input_IP_Address
        frm_InputIPAddress.GetSet_IP_Address = lbl_HardCodedIP_Mask.Text
        frm_InputIPAddress.Text = "Input Hard Coded IP Mask"
        Dim d_result As DialogResult = frm_InputIPAddress.ShowDialog
        If d_result = Windows.Forms.DialogResult.OK Then
            lbl_HardCodedIP_Mask.Text = frm_InputIPAddress.GetSet_IP_Address
        End If
        frm_InputIPAddress.Dispose()
    End Sub
End Class
