<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Clock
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
        Me.clockLabel = New System.Windows.Forms.Label
        Me.dateLabel = New System.Windows.Forms.Label
        Me.ClockContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OnTopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InTrayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PinOnDeskTopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripName = New System.Windows.Forms.ToolStripTextBox
        Me.TimeZoneCombo = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.BackColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ForeColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.RemoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ColorD = New System.Windows.Forms.ColorDialog
        Me.lName = New System.Windows.Forms.Label
        Me.ClockContext.SuspendLayout()
        Me.SuspendLayout()
        '
        'clockLabel
        '
        Me.clockLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.clockLabel.Location = New System.Drawing.Point(0, 0)
        Me.clockLabel.Name = "clockLabel"
        Me.clockLabel.Size = New System.Drawing.Size(134, 64)
        Me.clockLabel.TabIndex = 0
        Me.clockLabel.Text = "..."
        Me.clockLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dateLabel
        '
        Me.dateLabel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.dateLabel.Location = New System.Drawing.Point(0, 49)
        Me.dateLabel.Name = "dateLabel"
        Me.dateLabel.Size = New System.Drawing.Size(134, 15)
        Me.dateLabel.TabIndex = 1
        Me.dateLabel.Text = "..."
        Me.dateLabel.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'ClockContext
        '
        Me.ClockContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OnTopToolStripMenuItem, Me.ShowDateToolStripMenuItem, Me.InTrayToolStripMenuItem, Me.PinOnDeskTopToolStripMenuItem, Me.ToolStripSeparator1, Me.ToolStripName, Me.TimeZoneCombo, Me.ToolStripSeparator2, Me.BackColorToolStripMenuItem, Me.ForeColorToolStripMenuItem, Me.ToolStripSeparator3, Me.RemoveToolStripMenuItem})
        Me.ClockContext.Name = "ClockContext"
        Me.ClockContext.Size = New System.Drawing.Size(261, 228)
        '
        'OnTopToolStripMenuItem
        '
        Me.OnTopToolStripMenuItem.CheckOnClick = True
        Me.OnTopToolStripMenuItem.Name = "OnTopToolStripMenuItem"
        Me.OnTopToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.OnTopToolStripMenuItem.Text = "Always On Top"
        '
        'ShowDateToolStripMenuItem
        '
        Me.ShowDateToolStripMenuItem.CheckOnClick = True
        Me.ShowDateToolStripMenuItem.Name = "ShowDateToolStripMenuItem"
        Me.ShowDateToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.ShowDateToolStripMenuItem.Text = "Show Date"
        '
        'InTrayToolStripMenuItem
        '
        Me.InTrayToolStripMenuItem.Name = "InTrayToolStripMenuItem"
        Me.InTrayToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.InTrayToolStripMenuItem.Text = "Put In Tray"
        '
        'PinOnDeskTopToolStripMenuItem
        '
        Me.PinOnDeskTopToolStripMenuItem.CheckOnClick = True
        Me.PinOnDeskTopToolStripMenuItem.Name = "PinOnDeskTopToolStripMenuItem"
        Me.PinOnDeskTopToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.PinOnDeskTopToolStripMenuItem.Text = "Pin on Desktop"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(257, 6)
        '
        'ToolStripName
        '
        Me.ToolStripName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripName.Name = "ToolStripName"
        Me.ToolStripName.Size = New System.Drawing.Size(100, 23)
        '
        'TimeZoneCombo
        '
        Me.TimeZoneCombo.Name = "TimeZoneCombo"
        Me.TimeZoneCombo.Size = New System.Drawing.Size(200, 23)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(257, 6)
        '
        'BackColorToolStripMenuItem
        '
        Me.BackColorToolStripMenuItem.Name = "BackColorToolStripMenuItem"
        Me.BackColorToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.BackColorToolStripMenuItem.Text = "Set Back Color"
        '
        'ForeColorToolStripMenuItem
        '
        Me.ForeColorToolStripMenuItem.Name = "ForeColorToolStripMenuItem"
        Me.ForeColorToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.ForeColorToolStripMenuItem.Text = "Set Fore Color"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(257, 6)
        '
        'RemoveToolStripMenuItem
        '
        Me.RemoveToolStripMenuItem.Name = "RemoveToolStripMenuItem"
        Me.RemoveToolStripMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.RemoveToolStripMenuItem.Text = "Remove"
        '
        'ColorD
        '
        Me.ColorD.AnyColor = True
        Me.ColorD.FullOpen = True
        Me.ColorD.ShowHelp = True
        '
        'lName
        '
        Me.lName.Dock = System.Windows.Forms.DockStyle.Top
        Me.lName.Location = New System.Drawing.Point(0, 0)
        Me.lName.Name = "lName"
        Me.lName.Size = New System.Drawing.Size(134, 15)
        Me.lName.TabIndex = 2
        Me.lName.Text = "..."
        '
        'Clock
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(134, 64)
        Me.ContextMenuStrip = Me.ClockContext
        Me.ControlBox = False
        Me.Controls.Add(Me.lName)
        Me.Controls.Add(Me.dateLabel)
        Me.Controls.Add(Me.clockLabel)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(150, 80)
        Me.Name = "Clock"
        Me.Opacity = 0.85
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Clock"
        Me.TopMost = True
        Me.ClockContext.ResumeLayout(False)
        Me.ClockContext.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents clockLabel As System.Windows.Forms.Label
    Friend WithEvents dateLabel As System.Windows.Forms.Label
    Friend WithEvents ClockContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OnTopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InTrayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorD As System.Windows.Forms.ColorDialog
    Friend WithEvents ForeColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripName As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ShowDateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RemoveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimeZoneCombo As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents PinOnDeskTopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lName As System.Windows.Forms.Label
End Class
