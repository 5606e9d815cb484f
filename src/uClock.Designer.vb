<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uClock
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
        Me.ClockName = New System.Windows.Forms.GroupBox
        Me.onDeskTopCheck = New System.Windows.Forms.CheckBox
        Me.ShowDateCheck = New System.Windows.Forms.CheckBox
        Me.OnTopCheck = New System.Windows.Forms.CheckBox
        Me.cTimeZone = New System.Windows.Forms.ComboBox
        Me.cName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ClockName.SuspendLayout()
        Me.SuspendLayout()
        '
        'ClockName
        '
        Me.ClockName.Controls.Add(Me.onDeskTopCheck)
        Me.ClockName.Controls.Add(Me.ShowDateCheck)
        Me.ClockName.Controls.Add(Me.OnTopCheck)
        Me.ClockName.Controls.Add(Me.cTimeZone)
        Me.ClockName.Controls.Add(Me.cName)
        Me.ClockName.Controls.Add(Me.Label2)
        Me.ClockName.Controls.Add(Me.Label1)
        Me.ClockName.Location = New System.Drawing.Point(0, 0)
        Me.ClockName.Name = "ClockName"
        Me.ClockName.Size = New System.Drawing.Size(517, 101)
        Me.ClockName.TabIndex = 0
        Me.ClockName.TabStop = False
        Me.ClockName.Text = "Clock Name"
        '
        'onDeskTopCheck
        '
        Me.onDeskTopCheck.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.onDeskTopCheck.Location = New System.Drawing.Point(391, 32)
        Me.onDeskTopCheck.Name = "onDeskTopCheck"
        Me.onDeskTopCheck.Size = New System.Drawing.Size(101, 17)
        Me.onDeskTopCheck.TabIndex = 6
        Me.onDeskTopCheck.Text = "Pin on Desktop"
        Me.onDeskTopCheck.UseVisualStyleBackColor = True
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
        'OnTopCheck
        '
        Me.OnTopCheck.AutoSize = True
        Me.OnTopCheck.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OnTopCheck.Location = New System.Drawing.Point(280, 31)
        Me.OnTopCheck.Name = "OnTopCheck"
        Me.OnTopCheck.Size = New System.Drawing.Size(92, 17)
        Me.OnTopCheck.TabIndex = 4
        Me.OnTopCheck.Text = "Always on top"
        Me.OnTopCheck.UseVisualStyleBackColor = True
        '
        'cTimeZone
        '
        Me.cTimeZone.FormattingEnabled = True
        Me.cTimeZone.Location = New System.Drawing.Point(101, 55)
        Me.cTimeZone.Name = "cTimeZone"
        Me.cTimeZone.Size = New System.Drawing.Size(155, 21)
        Me.cTimeZone.TabIndex = 3
        '
        'cName
        '
        Me.cName.Location = New System.Drawing.Point(101, 29)
        Me.cName.Name = "cName"
        Me.cName.Size = New System.Drawing.Size(155, 20)
        Me.cName.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(26, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Timezone :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Clock name :"
        '
        'uClock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ClockName)
        Me.Name = "uClock"
        Me.Size = New System.Drawing.Size(520, 105)
        Me.ClockName.ResumeLayout(False)
        Me.ClockName.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ClockName As System.Windows.Forms.GroupBox
    Friend WithEvents cTimeZone As System.Windows.Forms.ComboBox
    Friend WithEvents cName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ShowDateCheck As System.Windows.Forms.CheckBox
    Friend WithEvents OnTopCheck As System.Windows.Forms.CheckBox
    Friend WithEvents onDeskTopCheck As System.Windows.Forms.CheckBox

End Class
