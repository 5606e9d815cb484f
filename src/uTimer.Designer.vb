<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uTimer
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
        Me.TimerName = New System.Windows.Forms.GroupBox
        Me.ShowMeCheck = New System.Windows.Forms.CheckBox
        Me.OnTopCheck = New System.Windows.Forms.CheckBox
        Me.cName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lStartTime = New System.Windows.Forms.Label
        Me.TimerName.SuspendLayout()
        Me.SuspendLayout()
        '
        'TimerName
        '
        Me.TimerName.Controls.Add(Me.lStartTime)
        Me.TimerName.Controls.Add(Me.Label2)
        Me.TimerName.Controls.Add(Me.ShowMeCheck)
        Me.TimerName.Controls.Add(Me.OnTopCheck)
        Me.TimerName.Controls.Add(Me.cName)
        Me.TimerName.Controls.Add(Me.Label1)
        Me.TimerName.Location = New System.Drawing.Point(2, 2)
        Me.TimerName.Name = "TimerName"
        Me.TimerName.Size = New System.Drawing.Size(517, 101)
        Me.TimerName.TabIndex = 1
        Me.TimerName.TabStop = False
        Me.TimerName.Text = "Timer Name"
        '
        'ShowMeCheck
        '
        Me.ShowMeCheck.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ShowMeCheck.Location = New System.Drawing.Point(355, 63)
        Me.ShowMeCheck.Name = "ShowMeCheck"
        Me.ShowMeCheck.Size = New System.Drawing.Size(92, 17)
        Me.ShowMeCheck.TabIndex = 6
        Me.ShowMeCheck.Text = "Show Me"
        Me.ShowMeCheck.UseVisualStyleBackColor = True
        '
        'OnTopCheck
        '
        Me.OnTopCheck.AutoSize = True
        Me.OnTopCheck.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OnTopCheck.Location = New System.Drawing.Point(355, 31)
        Me.OnTopCheck.Name = "OnTopCheck"
        Me.OnTopCheck.Size = New System.Drawing.Size(92, 17)
        Me.OnTopCheck.TabIndex = 4
        Me.OnTopCheck.Text = "Always on top"
        Me.OnTopCheck.UseVisualStyleBackColor = True
        '
        'cName
        '
        Me.cName.Location = New System.Drawing.Point(101, 29)
        Me.cName.Name = "cName"
        Me.cName.Size = New System.Drawing.Size(155, 20)
        Me.cName.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Timer name :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(26, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Last start :"
        '
        'lStartTime
        '
        Me.lStartTime.AutoSize = True
        Me.lStartTime.Location = New System.Drawing.Point(98, 64)
        Me.lStartTime.Name = "lStartTime"
        Me.lStartTime.Size = New System.Drawing.Size(56, 13)
        Me.lStartTime.TabIndex = 8
        Me.lStartTime.Text = "Last start :"
        '
        'uTimer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TimerName)
        Me.Name = "uTimer"
        Me.Size = New System.Drawing.Size(520, 105)
        Me.TimerName.ResumeLayout(False)
        Me.TimerName.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TimerName As System.Windows.Forms.GroupBox
    Friend WithEvents ShowMeCheck As System.Windows.Forms.CheckBox
    Friend WithEvents OnTopCheck As System.Windows.Forms.CheckBox
    Friend WithEvents cName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lStartTime As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
