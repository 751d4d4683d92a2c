''' <summary>
''' Dialog for editing four BACnet settings. The caller assigns an NPC_Settings object through
''' GetSet_Settings before showing the dialog. Load copies its values into the controls, and OK
''' writes the control values back and returns OK. Cancel closes without writing anything back.
''' </summary>
Public Class BACnet_SetupDialog

  Private NPC_Settings As New NPC_Settings

  Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

    NPC_Settings.GetSet_BACnet_ID = nud_BACnetID.Value
    NPC_Settings.GetSet_BACnet_LearnAs = cb_BACnetLearnAs.SelectedIndex
    NPC_Settings.GetSet_BACnet_Priority = nud_BACnet_Priority.Value
    NPC_Settings.GetSet_BACnet_Type = cb_BACnetType.SelectedIndex

    Me.DialogResult = System.Windows.Forms.DialogResult.OK
    Me.Close()

  End Sub

  Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.Close()

  End Sub

  Public Property GetSet_Settings() As NPC_Settings
    Get
      Return NPC_Settings
    End Get
    Set(ByVal value As NPC_Settings)
      NPC_Settings = value
    End Set
  End Property

  Private Sub BACnet_SetupDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    ' Stored values must fall within the combo items and the NumericUpDown limits, or these
    ' assignments throw ArgumentOutOfRangeException.
    cb_BACnetType.SelectedIndex = NPC_Settings.GetSet_BACnet_Type
    nud_BACnetID.Value = NPC_Settings.GetSet_BACnet_ID
    nud_BACnet_Priority.Value = NPC_Settings.GetSet_BACnet_Priority
    cb_BACnetLearnAs.SelectedIndex = NPC_Settings.GetSet_BACnet_LearnAs

  End Sub

  Private Sub cb_BACnetType_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cb_BACnetType.KeyPress, cb_BACnetLearnAs.KeyPress

    ' Discards typed characters so the selection changes only by picking from the list.
    e.Handled = True

  End Sub
End Class
