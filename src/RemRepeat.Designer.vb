<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RemRepeat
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RemRepeat))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.AlarmTime = New System.Windows.Forms.DateTimePicker
        Me.AlarmDate = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RepYear = New System.Windows.Forms.RadioButton
        Me.RepMonth = New System.Windows.Forms.RadioButton
        Me.repWeek = New System.Windows.Forms.RadioButton
        Me.RepDay = New System.Windows.Forms.RadioButton
        Me.repNo = New System.Windows.Forms.RadioButton
        Me.okBut = New System.Windows.Forms.Button
        Me.CancelBut = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ShowNotAlways = New System.Windows.Forms.RadioButton
        Me.ShowAlways = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.AlarmTime)
        Me.GroupBox1.Controls.Add(Me.AlarmDate)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(340, 85)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Date and Time"
        '
        'AlarmTime
        '
        Me.AlarmTime.CustomFormat = "HH:mm"
        Me.AlarmTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.AlarmTime.Location = New System.Drawing.Point(119, 47)
        Me.AlarmTime.Name = "AlarmTime"
        Me.AlarmTime.ShowUpDown = True
        Me.AlarmTime.Size = New System.Drawing.Size(200, 20)
        Me.AlarmTime.TabIndex = 3
        '
        'AlarmDate
        '
        Me.AlarmDate.Location = New System.Drawing.Point(119, 20)
        Me.AlarmDate.Name = "AlarmDate"
        Me.AlarmDate.Size = New System.Drawing.Size(200, 20)
        Me.AlarmDate.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(45, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Alarm Time"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(45, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Alarm Date"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RepYear)
        Me.GroupBox2.Controls.Add(Me.RepMonth)
        Me.GroupBox2.Controls.Add(Me.repWeek)
        Me.GroupBox2.Controls.Add(Me.RepDay)
        Me.GroupBox2.Controls.Add(Me.repNo)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 91)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(340, 100)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Repeat"
        '
        'RepYear
        '
        Me.RepYear.AutoSize = True
        Me.RepYear.Location = New System.Drawing.Point(209, 65)
        Me.RepYear.Name = "RepYear"
        Me.RepYear.Size = New System.Drawing.Size(77, 17)
        Me.RepYear.TabIndex = 4
        Me.RepYear.Text = "Every Year"
        Me.RepYear.UseVisualStyleBackColor = True
        '
        'RepMonth
        '
        Me.RepMonth.AutoSize = True
        Me.RepMonth.Location = New System.Drawing.Point(209, 42)
        Me.RepMonth.Name = "RepMonth"
        Me.RepMonth.Size = New System.Drawing.Size(85, 17)
        Me.RepMonth.TabIndex = 3
        Me.RepMonth.Text = "Every Month"
        Me.RepMonth.UseVisualStyleBackColor = True
        '
        'repWeek
        '
        Me.repWeek.AutoSize = True
        Me.repWeek.Location = New System.Drawing.Point(209, 19)
        Me.repWeek.Name = "repWeek"
        Me.repWeek.Size = New System.Drawing.Size(84, 17)
        Me.repWeek.TabIndex = 2
        Me.repWeek.Text = "Every Week"
        Me.repWeek.UseVisualStyleBackColor = True
        '
        'RepDay
        '
        Me.RepDay.AutoSize = True
        Me.RepDay.Location = New System.Drawing.Point(48, 42)
        Me.RepDay.Name = "RepDay"
        Me.RepDay.Size = New System.Drawing.Size(74, 17)
        Me.RepDay.TabIndex = 1
        Me.RepDay.Text = "Every Day"
        Me.RepDay.UseVisualStyleBackColor = True
        '
        'repNo
        '
        Me.repNo.AutoSize = True
        Me.repNo.Checked = True
        Me.repNo.Location = New System.Drawing.Point(48, 19)
        Me.repNo.Name = "repNo"
        Me.repNo.Size = New System.Drawing.Size(39, 17)
        Me.repNo.TabIndex = 0
        Me.repNo.TabStop = True
        Me.repNo.Text = "No"
        Me.repNo.UseVisualStyleBackColor = True
        '
        'okBut
        '
        Me.okBut.Location = New System.Drawing.Point(81, 266)
        Me.okBut.Name = "okBut"
        Me.okBut.Size = New System.Drawing.Size(75, 23)
        Me.okBut.TabIndex = 2
        Me.okBut.Text = "Save"
        Me.okBut.UseVisualStyleBackColor = True
        '
        'CancelBut
        '
        Me.CancelBut.Location = New System.Drawing.Point(196, 266)
        Me.CancelBut.Name = "CancelBut"
        Me.CancelBut.Size = New System.Drawing.Size(75, 23)
        Me.CancelBut.TabIndex = 3
        Me.CancelBut.Text = "Cancel"
        Me.CancelBut.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ShowAlways)
        Me.GroupBox3.Controls.Add(Me.ShowNotAlways)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 197)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(340, 63)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "When to show"
        '
        'ShowNotAlways
        '
        Me.ShowNotAlways.AutoSize = True
        Me.ShowNotAlways.Checked = True
        Me.ShowNotAlways.Location = New System.Drawing.Point(48, 28)
        Me.ShowNotAlways.Name = "ShowNotAlways"
        Me.ShowNotAlways.Size = New System.Drawing.Size(140, 17)
        Me.ShowNotAlways.TabIndex = 0
        Me.ShowNotAlways.TabStop = True
        Me.ShowNotAlways.Text = "Show 10 min before end"
        Me.ShowNotAlways.UseVisualStyleBackColor = True
        '
        'ShowAlways
        '
        Me.ShowAlways.AutoSize = True
        Me.ShowAlways.Location = New System.Drawing.Point(209, 28)
        Me.ShowAlways.Name = "ShowAlways"
        Me.ShowAlways.Size = New System.Drawing.Size(87, 17)
        Me.ShowAlways.TabIndex = 1
        Me.ShowAlways.Text = "Show always"
        Me.ShowAlways.UseVisualStyleBackColor = True
        '
        'RemRepeat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(352, 301)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.CancelBut)
        Me.Controls.Add(Me.okBut)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RemRepeat"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setup Reminder"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents AlarmTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents AlarmDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RepDay As System.Windows.Forms.RadioButton
    Friend WithEvents repNo As System.Windows.Forms.RadioButton
    Friend WithEvents RepYear As System.Windows.Forms.RadioButton
    Friend WithEvents RepMonth As System.Windows.Forms.RadioButton
    Friend WithEvents repWeek As System.Windows.Forms.RadioButton
    Friend WithEvents okBut As System.Windows.Forms.Button
    Friend WithEvents CancelBut As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ShowAlways As System.Windows.Forms.RadioButton
    Friend WithEvents ShowNotAlways As System.Windows.Forms.RadioButton
End Class
