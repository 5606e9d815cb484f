<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPost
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
        Me.PostName = New System.Windows.Forms.GroupBox()
        Me.alarmPanel = New System.Windows.Forms.Panel()
        Me.AlarmTime = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.AlarmDate = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.onDeskTopCheck = New System.Windows.Forms.RadioButton()
        Me.OnTopCheck = New System.Windows.Forms.RadioButton()
        Me.soundBut = New System.Windows.Forms.Button()
        Me.setupBut = New System.Windows.Forms.Button()
        Me.rName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.psound = New System.Windows.Forms.OpenFileDialog()
        Me.PostName.SuspendLayout()
        Me.alarmPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'PostName
        '
        Me.PostName.Controls.Add(Me.alarmPanel)
        Me.PostName.Controls.Add(Me.onDeskTopCheck)
        Me.PostName.Controls.Add(Me.OnTopCheck)
        Me.PostName.Controls.Add(Me.soundBut)
        Me.PostName.Controls.Add(Me.setupBut)
        Me.PostName.Controls.Add(Me.rName)
        Me.PostName.Controls.Add(Me.Label1)
        Me.PostName.Location = New System.Drawing.Point(0, 5)
        Me.PostName.Name = "PostName"
        Me.PostName.Size = New System.Drawing.Size(517, 126)
        Me.PostName.TabIndex = 2
        Me.PostName.TabStop = False
        Me.PostName.Text = "Note Name"
        '
        'alarmPanel
        '
        Me.alarmPanel.Controls.Add(Me.AlarmTime)
        Me.alarmPanel.Controls.Add(Me.Label3)
        Me.alarmPanel.Controls.Add(Me.AlarmDate)
        Me.alarmPanel.Controls.Add(Me.Label2)
        Me.alarmPanel.Location = New System.Drawing.Point(12, 51)
        Me.alarmPanel.Name = "alarmPanel"
        Me.alarmPanel.Size = New System.Drawing.Size(258, 66)
        Me.alarmPanel.TabIndex = 15
        '
        'AlarmTime
        '
        Me.AlarmTime.CustomFormat = "HH:mm"
        Me.AlarmTime.Enabled = False
        Me.AlarmTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.AlarmTime.Location = New System.Drawing.Point(104, 36)
        Me.AlarmTime.Name = "AlarmTime"
        Me.AlarmTime.ShowUpDown = True
        Me.AlarmTime.Size = New System.Drawing.Size(140, 20)
        Me.AlarmTime.TabIndex = 17
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Alarm Time :"
        '
        'AlarmDate
        '
        Me.AlarmDate.Enabled = False
        Me.AlarmDate.Location = New System.Drawing.Point(104, 10)
        Me.AlarmDate.Name = "AlarmDate"
        Me.AlarmDate.Size = New System.Drawing.Size(140, 20)
        Me.AlarmDate.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Alarm Date :"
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
        'soundBut
        '
        Me.soundBut.Location = New System.Drawing.Point(385, 87)
        Me.soundBut.Name = "soundBut"
        Me.soundBut.Size = New System.Drawing.Size(107, 23)
        Me.soundBut.TabIndex = 11
        Me.soundBut.Text = "Reminder Sound"
        Me.soundBut.UseVisualStyleBackColor = True
        '
        'setupBut
        '
        Me.setupBut.Location = New System.Drawing.Point(385, 58)
        Me.setupBut.Name = "setupBut"
        Me.setupBut.Size = New System.Drawing.Size(107, 23)
        Me.setupBut.TabIndex = 10
        Me.setupBut.Text = "Reminder Setup"
        Me.setupBut.UseVisualStyleBackColor = True
        '
        'rName
        '
        Me.rName.Location = New System.Drawing.Point(116, 29)
        Me.rName.Name = "rName"
        Me.rName.Size = New System.Drawing.Size(140, 20)
        Me.rName.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Note Name :"
        '
        'psound
        '
        Me.psound.Filter = "Wav Files|*.wav;"
        '
        'uPost
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PostName)
        Me.Name = "uPost"
        Me.Size = New System.Drawing.Size(520, 131)
        Me.PostName.ResumeLayout(False)
        Me.PostName.PerformLayout()
        Me.alarmPanel.ResumeLayout(False)
        Me.alarmPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PostName As System.Windows.Forms.GroupBox
    Friend WithEvents onDeskTopCheck As System.Windows.Forms.RadioButton
    Friend WithEvents OnTopCheck As System.Windows.Forms.RadioButton
    Friend WithEvents soundBut As System.Windows.Forms.Button
    Friend WithEvents setupBut As System.Windows.Forms.Button
    Friend WithEvents rName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents alarmPanel As System.Windows.Forms.Panel
    Friend WithEvents AlarmTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents AlarmDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents psound As System.Windows.Forms.OpenFileDialog

End Class
