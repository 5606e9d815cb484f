<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PostRepeat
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.noRem = New System.Windows.Forms.CheckBox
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
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.noRem)
        Me.GroupBox1.Controls.Add(Me.AlarmTime)
        Me.GroupBox1.Controls.Add(Me.AlarmDate)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(340, 105)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Date and Time"
        '
        'noRem
        '
        Me.noRem.AutoSize = True
        Me.noRem.Location = New System.Drawing.Point(119, 76)
        Me.noRem.Name = "noRem"
        Me.noRem.Size = New System.Drawing.Size(84, 17)
        Me.noRem.TabIndex = 4
        Me.noRem.Text = "No reminder"
        Me.noRem.UseVisualStyleBackColor = True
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
        Me.GroupBox2.Location = New System.Drawing.Point(6, 111)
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
        Me.okBut.Location = New System.Drawing.Point(81, 217)
        Me.okBut.Name = "okBut"
        Me.okBut.Size = New System.Drawing.Size(75, 23)
        Me.okBut.TabIndex = 2
        Me.okBut.Text = "Save"
        Me.okBut.UseVisualStyleBackColor = True
        '
        'CancelBut
        '
        Me.CancelBut.Location = New System.Drawing.Point(196, 217)
        Me.CancelBut.Name = "CancelBut"
        Me.CancelBut.Size = New System.Drawing.Size(75, 23)
        Me.CancelBut.TabIndex = 3
        Me.CancelBut.Text = "Cancel"
        Me.CancelBut.UseVisualStyleBackColor = True
        '
        'PostRepeat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(352, 252)
        Me.Controls.Add(Me.CancelBut)
        Me.Controls.Add(Me.okBut)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PostRepeat"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setup Reminder"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents AlarmTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents AlarmDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents noRem As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RepDay As System.Windows.Forms.RadioButton
    Friend WithEvents repNo As System.Windows.Forms.RadioButton
    Friend WithEvents RepYear As System.Windows.Forms.RadioButton
    Friend WithEvents RepMonth As System.Windows.Forms.RadioButton
    Friend WithEvents repWeek As System.Windows.Forms.RadioButton
    Friend WithEvents okBut As System.Windows.Forms.Button
    Friend WithEvents CancelBut As System.Windows.Forms.Button
End Class
