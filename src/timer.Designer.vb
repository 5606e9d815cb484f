<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class timer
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
        Me.components = New System.ComponentModel.Container
        Me.lCountDown = New System.Windows.Forms.Label
        Me.nHours = New System.Windows.Forms.NumericUpDown
        Me.nMinutes = New System.Windows.Forms.NumericUpDown
        Me.nSeconds = New System.Windows.Forms.NumericUpDown
        Me.butStart = New System.Windows.Forms.Button
        Me.TimerContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OnTopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InTrayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PinOnDeskTopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripName = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.BackColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ForeColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.RemoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ColorD = New System.Windows.Forms.ColorDialog
        Me.CountTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.nHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nSeconds, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TimerContext.SuspendLayout()
        Me.SuspendLayout()
        '
        'lCountDown
        '
        Me.lCountDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lCountDown.Location = New System.Drawing.Point(0, 0)
        Me.lCountDown.Name = "lCountDown"
        Me.lCountDown.Size = New System.Drawing.Size(184, 36)
        Me.lCountDown.TabIndex = 0
        Me.lCountDown.Text = "0:00:00"
        Me.lCountDown.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nHours
        '
        Me.nHours.Location = New System.Drawing.Point(4, 40)
        Me.nHours.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nHours.Name = "nHours"
        Me.nHours.Size = New System.Drawing.Size(38, 20)
        Me.nHours.TabIndex = 1
        '
        'nMinutes
        '
        Me.nMinutes.Location = New System.Drawing.Point(46, 40)
        Me.nMinutes.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nMinutes.Name = "nMinutes"
        Me.nMinutes.Size = New System.Drawing.Size(38, 20)
        Me.nMinutes.TabIndex = 2
        '
        'nSeconds
        '
        Me.nSeconds.Location = New System.Drawing.Point(88, 40)
        Me.nSeconds.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nSeconds.Name = "nSeconds"
        Me.nSeconds.Size = New System.Drawing.Size(38, 20)
        Me.nSeconds.TabIndex = 3
        '
        'butStart
        '
        Me.butStart.Location = New System.Drawing.Point(130, 38)
        Me.butStart.Name = "butStart"
        Me.butStart.Size = New System.Drawing.Size(50, 23)
        Me.butStart.TabIndex = 4
        Me.butStart.Text = "Start"
        Me.butStart.UseVisualStyleBackColor = True
        '
        'TimerContext
        '
        Me.TimerContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OnTopToolStripMenuItem, Me.InTrayToolStripMenuItem, Me.PinOnDeskTopToolStripMenuItem, Me.ToolStripSeparator1, Me.ToolStripName, Me.ToolStripSeparator2, Me.BackColorToolStripMenuItem, Me.ForeColorToolStripMenuItem, Me.ToolStripSeparator3, Me.RemoveToolStripMenuItem})
        Me.TimerContext.Name = "TimerContext"
        Me.TimerContext.Size = New System.Drawing.Size(161, 183)
        '
        'OnTopToolStripMenuItem
        '
        Me.OnTopToolStripMenuItem.CheckOnClick = True
        Me.OnTopToolStripMenuItem.Name = "OnTopToolStripMenuItem"
        Me.OnTopToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.OnTopToolStripMenuItem.Text = "Always On Top"
        '
        'InTrayToolStripMenuItem
        '
        Me.InTrayToolStripMenuItem.Name = "InTrayToolStripMenuItem"
        Me.InTrayToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.InTrayToolStripMenuItem.Text = "Put In Tray"
        '
        'PinOnDeskTopToolStripMenuItem
        '
        Me.PinOnDeskTopToolStripMenuItem.CheckOnClick = True
        Me.PinOnDeskTopToolStripMenuItem.Name = "PinOnDeskTopToolStripMenuItem"
        Me.PinOnDeskTopToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.PinOnDeskTopToolStripMenuItem.Text = "Pin on Desktop"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(157, 6)
        '
        'ToolStripName
        '
        Me.ToolStripName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripName.Name = "ToolStripName"
        Me.ToolStripName.Size = New System.Drawing.Size(100, 23)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(157, 6)
        '
        'BackColorToolStripMenuItem
        '
        Me.BackColorToolStripMenuItem.Name = "BackColorToolStripMenuItem"
        Me.BackColorToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.BackColorToolStripMenuItem.Text = "Set Back Color"
        '
        'ForeColorToolStripMenuItem
        '
        Me.ForeColorToolStripMenuItem.Name = "ForeColorToolStripMenuItem"
        Me.ForeColorToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.ForeColorToolStripMenuItem.Text = "Set Fore Color"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(157, 6)
        '
        'RemoveToolStripMenuItem
        '
        Me.RemoveToolStripMenuItem.Name = "RemoveToolStripMenuItem"
        Me.RemoveToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.RemoveToolStripMenuItem.Text = "Remove"
        '
        'ColorD
        '
        Me.ColorD.AnyColor = True
        Me.ColorD.FullOpen = True
        '
        'CountTimer
        '
        Me.CountTimer.Interval = 1000
        '
        'timer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(184, 66)
        Me.ContextMenuStrip = Me.TimerContext
        Me.ControlBox = False
        Me.Controls.Add(Me.butStart)
        Me.Controls.Add(Me.nSeconds)
        Me.Controls.Add(Me.nMinutes)
        Me.Controls.Add(Me.nHours)
        Me.Controls.Add(Me.lCountDown)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "timer"
        Me.Opacity = 0.85
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Timer"
        CType(Me.nHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nSeconds, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TimerContext.ResumeLayout(False)
        Me.TimerContext.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lCountDown As System.Windows.Forms.Label
    Friend WithEvents nHours As System.Windows.Forms.NumericUpDown
    Friend WithEvents nMinutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents nSeconds As System.Windows.Forms.NumericUpDown
    Friend WithEvents butStart As System.Windows.Forms.Button
    Friend WithEvents TimerContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OnTopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InTrayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PinOnDeskTopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripName As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BackColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ForeColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RemoveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorD As System.Windows.Forms.ColorDialog
    Friend WithEvents CountTimer As System.Windows.Forms.Timer
End Class
