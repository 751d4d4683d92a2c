<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BACnet_SetupDialog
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.cb_BACnetType = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.nud_BACnetID = New System.Windows.Forms.NumericUpDown
        Me.lbl_BACnetPriority = New System.Windows.Forms.Label
        Me.cb_BACnetLearnAs = New System.Windows.Forms.ComboBox
        Me.nud_BACnet_Priority = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.nud_BACnetID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nud_BACnet_Priority, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(113, 180)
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
        Me.Label1.Location = New System.Drawing.Point(12, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "BACnet over - "
        '
        'cb_BACnetType
        '
        Me.cb_BACnetType.FormattingEnabled = True
        Me.cb_BACnetType.Items.AddRange(New Object() {"None", "IP", "Ethernet"})
        Me.cb_BACnetType.Location = New System.Drawing.Point(88, 16)
        Me.cb_BACnetType.Name = "cb_BACnetType"
        Me.cb_BACnetType.Size = New System.Drawing.Size(121, 21)
        Me.cb_BACnetType.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "BACnet ID - "
        '
        'nud_BACnetID
        '
        Me.nud_BACnetID.Location = New System.Drawing.Point(88, 56)
        Me.nud_BACnetID.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.nud_BACnetID.Name = "nud_BACnetID"
        Me.nud_BACnetID.Size = New System.Drawing.Size(60, 20)
        Me.nud_BACnetID.TabIndex = 4
        Me.nud_BACnetID.Value = New Decimal(New Integer() {999999, 0, 0, 0})
        '
        'lbl_BACnetPriority
        '
        Me.lbl_BACnetPriority.AutoSize = True
        Me.lbl_BACnetPriority.Location = New System.Drawing.Point(12, 97)
        Me.lbl_BACnetPriority.Name = "lbl_BACnetPriority"
        Me.lbl_BACnetPriority.Size = New System.Drawing.Size(86, 13)
        Me.lbl_BACnetPriority.TabIndex = 5
        Me.lbl_BACnetPriority.Text = "BACnet Priority - "
        '
        'cb_BACnetLearnAs
        '
        Me.cb_BACnetLearnAs.FormattingEnabled = True
        Me.cb_BACnetLearnAs.Items.AddRange(New Object() {"A0", "B0"})
        Me.cb_BACnetLearnAs.Location = New System.Drawing.Point(104, 130)
        Me.cb_BACnetLearnAs.Name = "cb_BACnetLearnAs"
        Me.cb_BACnetLearnAs.Size = New System.Drawing.Size(44, 21)
        Me.cb_BACnetLearnAs.TabIndex = 6
        '
        'nud_BACnet_Priority
        '
        Me.nud_BACnet_Priority.Location = New System.Drawing.Point(104, 93)
        Me.nud_BACnet_Priority.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.nud_BACnet_Priority.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nud_BACnet_Priority.Name = "nud_BACnet_Priority"
        Me.nud_BACnet_Priority.Size = New System.Drawing.Size(44, 20)
        Me.nud_BACnet_Priority.TabIndex = 7
        Me.nud_BACnet_Priority.Value = New Decimal(New Integer() {16, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 134)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "BACnet learn as - "
        '
        'BACnet_SetupDialog
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(271, 221)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.nud_BACnet_Priority)
        Me.Controls.Add(Me.cb_BACnetLearnAs)
        Me.Controls.Add(Me.lbl_BACnetPriority)
        Me.Controls.Add(Me.nud_BACnetID)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cb_BACnetType)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BACnet_SetupDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "BACnet Setup"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.nud_BACnetID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nud_BACnet_Priority, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cb_BACnetType As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nud_BACnetID As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_BACnetPriority As System.Windows.Forms.Label
    Friend WithEvents cb_BACnetLearnAs As System.Windows.Forms.ComboBox
    Friend WithEvents nud_BACnet_Priority As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
