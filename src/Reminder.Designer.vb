<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Reminder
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
        Me.lREm = New System.Windows.Forms.Label
        Me.lEnd = New System.Windows.Forms.Label
        Me.lName = New System.Windows.Forms.Label
        Me.RemContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OnTopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InTrayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PinOnDeskTopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripName = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.BackColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ForeColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.SetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SoundToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.RemoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ColorD = New System.Windows.Forms.ColorDialog
        Me.rSound = New System.Windows.Forms.OpenFileDialog
        Me.rTimer = New System.Windows.Forms.Timer(Me.components)
        Me.RemContext.SuspendLayout()
        Me.SuspendLayout()
        '
        'lREm
        '
        Me.lREm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lREm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lREm.Location = New System.Drawing.Point(0, 15)
        Me.lREm.Name = "lREm"
        Me.lREm.Size = New System.Drawing.Size(134, 34)
        Me.lREm.TabIndex = 0
        Me.lREm.Text = "..."
        Me.lREm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lEnd
        '
        Me.lEnd.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lEnd.Location = New System.Drawing.Point(0, 49)
        Me.lEnd.Name = "lEnd"
        Me.lEnd.Size = New System.Drawing.Size(134, 15)
        Me.lEnd.TabIndex = 1
        Me.lEnd.Text = "..."
        Me.lEnd.TextAlign = System.Drawing.ContentAlignment.BottomRight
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
        'RemContext
        '
        Me.RemContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OnTopToolStripMenuItem, Me.InTrayToolStripMenuItem, Me.PinOnDeskTopToolStripMenuItem, Me.ToolStripSeparator1, Me.ToolStripName, Me.ToolStripSeparator2, Me.BackColorToolStripMenuItem, Me.ForeColorToolStripMenuItem, Me.ToolStripSeparator3, Me.SetupToolStripMenuItem, Me.SoundToolStripMenuItem, Me.ToolStripSeparator4, Me.RemoveToolStripMenuItem})
        Me.RemContext.Name = "RemContext"
        Me.RemContext.Size = New System.Drawing.Size(161, 248)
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
        'SetupToolStripMenuItem
        '
        Me.SetupToolStripMenuItem.Name = "SetupToolStripMenuItem"
        Me.SetupToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.SetupToolStripMenuItem.Text = "Setup"
        '
        'SoundToolStripMenuItem
        '
        Me.SoundToolStripMenuItem.Name = "SoundToolStripMenuItem"
        Me.SoundToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.SoundToolStripMenuItem.Text = "Sound"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(157, 6)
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
        'rSound
        '
        Me.rSound.Filter = "Wave files (*.wav)|*.wav"
        '
        'rTimer
        '
        Me.rTimer.Interval = 1000
        '
        'Reminder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(134, 64)
        Me.ContextMenuStrip = Me.RemContext
        Me.ControlBox = False
        Me.Controls.Add(Me.lREm)
        Me.Controls.Add(Me.lEnd)
        Me.Controls.Add(Me.lName)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(150, 80)
        Me.Name = "Reminder"
        Me.Opacity = 0.85
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reminder"
        Me.RemContext.ResumeLayout(False)
        Me.RemContext.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lREm As System.Windows.Forms.Label
    Friend WithEvents lEnd As System.Windows.Forms.Label
    Friend WithEvents lName As System.Windows.Forms.Label
    Friend WithEvents RemContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OnTopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InTrayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PinOnDeskTopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripName As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BackColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ForeColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SoundToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RemoveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorD As System.Windows.Forms.ColorDialog
    Friend WithEvents rSound As System.Windows.Forms.OpenFileDialog
    Friend WithEvents rTimer As System.Windows.Forms.Timer
End Class
