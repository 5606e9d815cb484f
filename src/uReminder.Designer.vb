<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uReminder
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
        Me.ReminderName = New System.Windows.Forms.GroupBox()
        Me.onDeskTopCheck = New System.Windows.Forms.RadioButton()
        Me.OnTopCheck = New System.Windows.Forms.RadioButton()
        Me.ShowAlwaysCheck = New System.Windows.Forms.CheckBox()
        Me.soundBut = New System.Windows.Forms.Button()
        Me.setupBut = New System.Windows.Forms.Button()
        Me.AlarmTime = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.AlarmDate = New System.Windows.Forms.DateTimePicker()
        Me.ShowDateCheck = New System.Windows.Forms.CheckBox()
        Me.rName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rSound = New System.Windows.Forms.OpenFileDialog()
        Me.ReminderName.SuspendLayout()
        Me.SuspendLayout()
        '
        'ReminderName
        '
        Me.ReminderName.Controls.Add(Me.onDeskTopCheck)
        Me.ReminderName.Controls.Add(Me.OnTopCheck)
        Me.ReminderName.Controls.Add(Me.ShowAlwaysCheck)
        Me.ReminderName.Controls.Add(Me.soundBut)
        Me.ReminderName.Controls.Add(Me.setupBut)
        Me.ReminderName.Controls.Add(Me.AlarmTime)
        Me.ReminderName.Controls.Add(Me.Label3)
        Me.ReminderName.Controls.Add(Me.AlarmDate)
        Me.ReminderName.Controls.Add(Me.ShowDateCheck)
        Me.ReminderName.Controls.Add(Me.rName)
        Me.ReminderName.Controls.Add(Me.Label2)
        Me.ReminderName.Controls.Add(Me.Label1)
        Me.ReminderName.Location = New System.Drawing.Point(2, 2)
        Me.ReminderName.Name = "ReminderName"
        Me.ReminderName.Size = New System.Drawing.Size(517, 126)
        Me.ReminderName.TabIndex = 1
        Me.ReminderName.TabStop = False
        Me.ReminderName.Text = "Reminder Name"
        '
        'onDeskTopCheck
        '
        Me.onDeskTopCheck.AutoSize = True
        Me.onDeskTopCheck.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.onDeskTopCheck.Location = New System.Drawing.Point(394, 28)
        Me.onDeskTopCheck.Name = "onDeskTopCheck"
        Me.onDeskTopCheck.Size = New System.Drawing.Size(98, 17)
        Me.onDeskTopCheck.TabIndex = 14
        Me.onDeskTopCheck.TabStop = True
        Me.onDeskTopCheck.Text = "Pin on Desktop"
        Me.onDeskTopCheck.UseVisualStyleBackColor = True
        '
        'OnTopCheck
        '
        Me.OnTopCheck.AutoSize = True
        Me.OnTopCheck.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OnTopCheck.Location = New System.Drawing.Point(280, 28)
        Me.OnTopCheck.Name = "OnTopCheck"
        Me.OnTopCheck.Size = New System.Drawing.Size(91, 17)
        Me.OnTopCheck.TabIndex = 13
        Me.OnTopCheck.TabStop = True
        Me.OnTopCheck.Text = "Always on top"
        Me.OnTopCheck.UseVisualStyleBackColor = True
        '
        'ShowAlwaysCheck
        '
        Me.ShowAlwaysCheck.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ShowAlwaysCheck.Location = New System.Drawing.Point(280, 83)
        Me.ShowAlwaysCheck.Name = "ShowAlwaysCheck"
        Me.ShowAlwaysCheck.Size = New System.Drawing.Size(92, 17)
        Me.ShowAlwaysCheck.TabIndex = 12
        Me.ShowAlwaysCheck.Text = "Show always"
        Me.ShowAlwaysCheck.UseVisualStyleBackColor = True
        '
        'soundBut
        '
        Me.soundBut.Location = New System.Drawing.Point(417, 87)
        Me.soundBut.Name = "soundBut"
        Me.soundBut.Size = New System.Drawing.Size(75, 23)
        Me.soundBut.TabIndex = 11
        Me.soundBut.Text = "Sound"
        Me.soundBut.UseVisualStyleBackColor = True
        '
        'setupBut
        '
        Me.setupBut.Location = New System.Drawing.Point(417, 58)
        Me.setupBut.Name = "setupBut"
        Me.setupBut.Size = New System.Drawing.Size(75, 23)
        Me.setupBut.TabIndex = 10
        Me.setupBut.Text = "Setup"
        Me.setupBut.UseVisualStyleBackColor = True
        '
        'AlarmTime
        '
        Me.AlarmTime.CustomFormat = "HH:mm"
        Me.AlarmTime.Enabled = False
        Me.AlarmTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.AlarmTime.Location = New System.Drawing.Point(116, 80)
        Me.AlarmTime.Name = "AlarmTime"
        Me.AlarmTime.ShowUpDown = True
        Me.AlarmTime.Size = New System.Drawing.Size(140, 20)
        Me.AlarmTime.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(26, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Alarm Time :"
        '
        'AlarmDate
        '
        Me.AlarmDate.Enabled = False
        Me.AlarmDate.Location = New System.Drawing.Point(116, 54)
        Me.AlarmDate.Name = "AlarmDate"
        Me.AlarmDate.Size = New System.Drawing.Size(140, 20)
        Me.AlarmDate.TabIndex = 7
        '
        'ShowDateCheck
        '
        Me.ShowDateCheck.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ShowDateCheck.Location = New System.Drawing.Point(280, 57)
        Me.ShowDateCheck.Name = "ShowDateCheck"
        Me.ShowDateCheck.Size = New System.Drawing.Size(92, 17)
        Me.ShowDateCheck.TabIndex = 5
        Me.ShowDateCheck.Text = "Show Date"
        Me.ShowDateCheck.UseVisualStyleBackColor = True
        '
        'rName
        '
        Me.rName.Location = New System.Drawing.Point(116, 29)
        Me.rName.Name = "rName"
        Me.rName.Size = New System.Drawing.Size(140, 20)
        Me.rName.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(26, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Alarm Date :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Reminder Name :"
        '
        'rSound
        '
        Me.rSound.Filter = "Wav Files|*.wav;"
        '
        'uReminder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ReminderName)
        Me.Name = "uReminder"
        Me.Size = New System.Drawing.Size(520, 131)
        Me.ReminderName.ResumeLayout(False)
        Me.ReminderName.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ReminderName As System.Windows.Forms.GroupBox
    Friend WithEvents ShowDateCheck As System.Windows.Forms.CheckBox
    Friend WithEvents rName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents AlarmTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents AlarmDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents setupBut As System.Windows.Forms.Button
    Friend WithEvents soundBut As System.Windows.Forms.Button
    Friend WithEvents rSound As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ShowAlwaysCheck As System.Windows.Forms.CheckBox
    Friend WithEvents onDeskTopCheck As System.Windows.Forms.RadioButton
    Friend WithEvents OnTopCheck As System.Windows.Forms.RadioButton
End Class
