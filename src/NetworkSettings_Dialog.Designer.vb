<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NetworkSettings_Dialog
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.lbl_DHCP_YesNo = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lbl_HardCodedIP_Mask = New System.Windows.Forms.Label()
        Me.lbl_HardCodeIP_Address = New System.Windows.Forms.Label()
        Me.cmd_ChangeIP = New System.Windows.Forms.Button()
        Me.cmd_ChangeMask = New System.Windows.Forms.Button()
        Me.rb_DHCP_Yes = New System.Windows.Forms.RadioButton()
        Me.rb_DHCP_No = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel1.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(245, 139)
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
        'lbl_DHCP_YesNo
        '
        Me.lbl_DHCP_YesNo.AutoSize = True
        Me.lbl_DHCP_YesNo.Location = New System.Drawing.Point(28, 100)
        Me.lbl_DHCP_YesNo.Name = "lbl_DHCP_YesNo"
        Me.lbl_DHCP_YesNo.Size = New System.Drawing.Size(105, 13)
        Me.lbl_DHCP_YesNo.TabIndex = 6
        Me.lbl_DHCP_YesNo.Text = "DHCP for IP address"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(28, 71)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(104, 13)
        Me.Label25.TabIndex = 5
        Me.Label25.Text = "Hard-coded IP mask"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(28, 39)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(117, 13)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "Hard-coded IP Address"
        '
        'lbl_HardCodedIP_Mask
        '
        Me.lbl_HardCodedIP_Mask.AutoSize = True
        Me.lbl_HardCodedIP_Mask.Location = New System.Drawing.Point(163, 71)
        Me.lbl_HardCodedIP_Mask.Name = "lbl_HardCodedIP_Mask"
        Me.lbl_HardCodedIP_Mask.Size = New System.Drawing.Size(88, 13)
        Me.lbl_HardCodedIP_Mask.TabIndex = 8
        Me.lbl_HardCodedIP_Mask.Text = "000.000.000.000"
        '
        'lbl_HardCodeIP_Address
        '
        Me.lbl_HardCodeIP_Address.AutoSize = True
        Me.lbl_HardCodeIP_Address.Location = New System.Drawing.Point(163, 39)
        Me.lbl_HardCodeIP_Address.Name = "lbl_HardCodeIP_Address"
        Me.lbl_HardCodeIP_Address.Size = New System.Drawing.Size(88, 13)
        Me.lbl_HardCodeIP_Address.TabIndex = 7
        Me.lbl_HardCodeIP_Address.Text = "000.000.000.000"
        '
        'cmd_ChangeIP
        '
        Me.cmd_ChangeIP.Location = New System.Drawing.Point(260, 34)
        Me.cmd_ChangeIP.Name = "cmd_ChangeIP"
        Me.cmd_ChangeIP.Size = New System.Drawing.Size(75, 23)
        Me.cmd_ChangeIP.TabIndex = 9
        Me.cmd_ChangeIP.Text = "Change"
        Me.cmd_ChangeIP.UseVisualStyleBackColor = True
        '
        'cmd_ChangeMask
        '
        Me.cmd_ChangeMask.Location = New System.Drawing.Point(260, 66)
        Me.cmd_ChangeMask.Name = "cmd_ChangeMask"
        Me.cmd_ChangeMask.Size = New System.Drawing.Size(75, 23)
        Me.cmd_ChangeMask.TabIndex = 10
        Me.cmd_ChangeMask.Text = "Change"
        Me.cmd_ChangeMask.UseVisualStyleBackColor = True
        '
        'rb_DHCP_Yes
        '
        Me.rb_DHCP_Yes.AutoSize = True
        Me.rb_DHCP_Yes.Checked = True
        Me.rb_DHCP_Yes.Location = New System.Drawing.Point(157, 98)
        Me.rb_DHCP_Yes.Name = "rb_DHCP_Yes"
        Me.rb_DHCP_Yes.Size = New System.Drawing.Size(43, 17)
        Me.rb_DHCP_Yes.TabIndex = 11
        Me.rb_DHCP_Yes.TabStop = True
        Me.rb_DHCP_Yes.Text = "Yes"
        Me.rb_DHCP_Yes.UseVisualStyleBackColor = True
        '
        'rb_DHCP_No
        '
        Me.rb_DHCP_No.AutoSize = True
        Me.rb_DHCP_No.Location = New System.Drawing.Point(200, 98)
        Me.rb_DHCP_No.Name = "rb_DHCP_No"
        Me.rb_DHCP_No.Size = New System.Drawing.Size(39, 17)
        Me.rb_DHCP_No.TabIndex = 12
        Me.rb_DHCP_No.Text = "No"
        Me.rb_DHCP_No.UseVisualStyleBackColor = True
        '
        'NetworkSettings_Dialog
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(403, 180)
        Me.Controls.Add(Me.rb_DHCP_No)
        Me.Controls.Add(Me.rb_DHCP_Yes)
        Me.Controls.Add(Me.cmd_ChangeMask)
        Me.Controls.Add(Me.cmd_ChangeIP)
        Me.Controls.Add(Me.lbl_HardCodedIP_Mask)
        Me.Controls.Add(Me.lbl_HardCodeIP_Address)
        Me.Controls.Add(Me.lbl_DHCP_YesNo)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NetworkSettings_Dialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Network Settings"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents lbl_DHCP_YesNo As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lbl_HardCodedIP_Mask As System.Windows.Forms.Label
    Friend WithEvents lbl_HardCodeIP_Address As System.Windows.Forms.Label
    Friend WithEvents cmd_ChangeIP As System.Windows.Forms.Button
    Friend WithEvents cmd_ChangeMask As System.Windows.Forms.Button
    Friend WithEvents rb_DHCP_Yes As System.Windows.Forms.RadioButton
    Friend WithEvents rb_DHCP_No As System.Windows.Forms.RadioButton

End Class
