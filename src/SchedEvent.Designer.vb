<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class SchedEvent
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.Enable = New System.Windows.Forms.CheckBox
        Me.OutputType = New System.Windows.Forms.Label
        Me.EventType = New System.Windows.Forms.Label
        Me.Time = New System.Windows.Forms.Label
        Me.Sunday = New System.Windows.Forms.Label
        Me.Monday = New System.Windows.Forms.Label
        Me.Tuesday = New System.Windows.Forms.Label
        Me.Wednesday = New System.Windows.Forms.Label
        Me.Thursday = New System.Windows.Forms.Label
        Me.Friday = New System.Windows.Forms.Label
        Me.Saturday = New System.Windows.Forms.Label
        Me.Number = New System.Windows.Forms.Label
        Me.Action = New System.Windows.Forms.Label
        Me.ShowAll = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Enable
        '
        Me.Enable.BackColor = System.Drawing.SystemColors.Control
        Me.Enable.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Enable.Location = New System.Drawing.Point(0, 0)
        Me.Enable.Name = "Enable"
        Me.Enable.Size = New System.Drawing.Size(20, 20)
        Me.Enable.TabIndex = 0
        Me.Enable.UseVisualStyleBackColor = False
        '
        'OutputType
        '
        Me.OutputType.BackColor = System.Drawing.SystemColors.Control
        Me.OutputType.Enabled = False
        Me.OutputType.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputType.Location = New System.Drawing.Point(45, 0)
        Me.OutputType.Name = "OutputType"
        Me.OutputType.Size = New System.Drawing.Size(137, 20)
        Me.OutputType.TabIndex = 1
        Me.OutputType.Text = "LumaNet Preset"
        '
        'EventType
        '
        Me.EventType.BackColor = System.Drawing.SystemColors.Control
        Me.EventType.Enabled = False
        Me.EventType.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EventType.Location = New System.Drawing.Point(182, 0)
        Me.EventType.Name = "EventType"
        Me.EventType.Size = New System.Drawing.Size(131, 20)
        Me.EventType.TabIndex = 3
        Me.EventType.Text = "Local Time"
        '
        'Time
        '
        Me.Time.BackColor = System.Drawing.SystemColors.Control
        Me.Time.Enabled = False
        Me.Time.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Time.Location = New System.Drawing.Point(313, 0)
        Me.Time.Name = "Time"
        Me.Time.Size = New System.Drawing.Size(115, 20)
        Me.Time.TabIndex = 4
        Me.Time.Text = "15Hrs 15Mins"
        '
        'Sunday
        '
        Me.Sunday.BackColor = System.Drawing.SystemColors.Control
        Me.Sunday.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sunday.Location = New System.Drawing.Point(428, 0)
        Me.Sunday.Name = "Sunday"
        Me.Sunday.Size = New System.Drawing.Size(25, 20)
        Me.Sunday.TabIndex = 5
        Me.Sunday.Text = "Su"
        Me.Sunday.Visible = False
        '
        'Monday
        '
        Me.Monday.BackColor = System.Drawing.SystemColors.Control
        Me.Monday.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Monday.Location = New System.Drawing.Point(453, 0)
        Me.Monday.Name = "Monday"
        Me.Monday.Size = New System.Drawing.Size(25, 20)
        Me.Monday.TabIndex = 6
        Me.Monday.Text = "Mo"
        Me.Monday.Visible = False
        '
        'Tuesday
        '
        Me.Tuesday.BackColor = System.Drawing.SystemColors.Control
        Me.Tuesday.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tuesday.Location = New System.Drawing.Point(478, 0)
        Me.Tuesday.Name = "Tuesday"
        Me.Tuesday.Size = New System.Drawing.Size(25, 20)
        Me.Tuesday.TabIndex = 7
        Me.Tuesday.Text = "Tu"
        Me.Tuesday.Visible = False
        '
        'Wednesday
        '
        Me.Wednesday.BackColor = System.Drawing.SystemColors.Control
        Me.Wednesday.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wednesday.Location = New System.Drawing.Point(503, 0)
        Me.Wednesday.Name = "Wednesday"
        Me.Wednesday.Size = New System.Drawing.Size(25, 20)
        Me.Wednesday.TabIndex = 8
        Me.Wednesday.Text = "We"
        Me.Wednesday.Visible = False
        '
        'Thursday
        '
        Me.Thursday.BackColor = System.Drawing.SystemColors.Control
        Me.Thursday.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Thursday.Location = New System.Drawing.Point(528, 0)
        Me.Thursday.Name = "Thursday"
        Me.Thursday.Size = New System.Drawing.Size(25, 20)
        Me.Thursday.TabIndex = 9
        Me.Thursday.Text = "Th"
        Me.Thursday.Visible = False
        '
        'Friday
        '
        Me.Friday.BackColor = System.Drawing.SystemColors.Control
        Me.Friday.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Friday.Location = New System.Drawing.Point(553, 0)
        Me.Friday.Name = "Friday"
        Me.Friday.Size = New System.Drawing.Size(25, 20)
        Me.Friday.TabIndex = 10
        Me.Friday.Text = "Fr"
        Me.Friday.Visible = False
        '
        'Saturday
        '
        Me.Saturday.BackColor = System.Drawing.SystemColors.Control
        Me.Saturday.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Saturday.Location = New System.Drawing.Point(578, 0)
        Me.Saturday.Name = "Saturday"
        Me.Saturday.Size = New System.Drawing.Size(25, 20)
        Me.Saturday.TabIndex = 11
        Me.Saturday.Text = "Sa"
        Me.Saturday.Visible = False
        '
        'Number
        '
        Me.Number.BackColor = System.Drawing.SystemColors.Control
        Me.Number.Enabled = False
        Me.Number.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Number.Location = New System.Drawing.Point(20, 0)
        Me.Number.Name = "Number"
        Me.Number.Size = New System.Drawing.Size(25, 20)
        Me.Number.TabIndex = 12
        Me.Number.Text = "01"
        '
        'Action
        '
        Me.Action.AutoSize = True
        Me.Action.Enabled = False
        Me.Action.Location = New System.Drawing.Point(610, 4)
        Me.Action.Name = "Action"
        Me.Action.Size = New System.Drawing.Size(140, 13)
        Me.Action.TabIndex = 13
        Me.Action.Text = "Action - Address 1, Switch 1"
        '
        'ShowAll
        '
        Me.ShowAll.Location = New System.Drawing.Point(757, 4)
        Me.ShowAll.Name = "ShowAll"
        Me.ShowAll.Size = New System.Drawing.Size(33, 13)
        Me.ShowAll.TabIndex = 14
        '
        'SchedEvent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ShowAll)
        Me.Controls.Add(Me.Action)
        Me.Controls.Add(Me.Number)
        Me.Controls.Add(Me.Saturday)
        Me.Controls.Add(Me.Friday)
        Me.Controls.Add(Me.Thursday)
        Me.Controls.Add(Me.Wednesday)
        Me.Controls.Add(Me.Tuesday)
        Me.Controls.Add(Me.Monday)
        Me.Controls.Add(Me.Sunday)
        Me.Controls.Add(Me.Time)
        Me.Controls.Add(Me.EventType)
        Me.Controls.Add(Me.OutputType)
        Me.Controls.Add(Me.Enable)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "SchedEvent"
        Me.Size = New System.Drawing.Size(793, 20)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Enable As System.Windows.Forms.CheckBox
    Friend WithEvents OutputType As System.Windows.Forms.Label
    Friend WithEvents EventType As System.Windows.Forms.Label
    Friend WithEvents Time As System.Windows.Forms.Label
    Friend WithEvents Sunday As System.Windows.Forms.Label
    Friend WithEvents Monday As System.Windows.Forms.Label
    Friend WithEvents Tuesday As System.Windows.Forms.Label
    Friend WithEvents Wednesday As System.Windows.Forms.Label
    Friend WithEvents Thursday As System.Windows.Forms.Label
    Friend WithEvents Friday As System.Windows.Forms.Label
    Friend WithEvents Saturday As System.Windows.Forms.Label
    Friend WithEvents Number As System.Windows.Forms.Label
    Friend WithEvents Action As System.Windows.Forms.Label
    Friend WithEvents ShowAll As System.Windows.Forms.Label

End Class
