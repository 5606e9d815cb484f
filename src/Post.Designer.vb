<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Post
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
        Me.tName = New System.Windows.Forms.TextBox
        Me.PostContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OnTopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InTrayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PinOnDeskTopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BackColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ForeColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.SetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SoundToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.RemoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tMemo = New System.Windows.Forms.TextBox
        Me.ColorD = New System.Windows.Forms.ColorDialog
        Me.psound = New System.Windows.Forms.OpenFileDialog
        Me.pTimer = New System.Windows.Forms.Timer(Me.components)
        Me.PostContext.SuspendLayout()
        Me.SuspendLayout()
        '
        'tName
        '
        Me.tName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tName.ContextMenuStrip = Me.PostContext
        Me.tName.ContextMenu = Nothing
        Me.tName.Dock = System.Windows.Forms.DockStyle.Top
        Me.tName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tName.Location = New System.Drawing.Point(0, 0)
        Me.tName.Name = "tName"
        Me.tName.Size = New System.Drawing.Size(184, 20)
        Me.tName.TabIndex = 0
        '
        'PostContext
        '
        Me.PostContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OnTopToolStripMenuItem, Me.InTrayToolStripMenuItem, Me.PinOnDeskTopToolStripMenuItem, Me.ToolStripSeparator1, Me.BackColorToolStripMenuItem, Me.ForeColorToolStripMenuItem, Me.ToolStripSeparator2, Me.SetupToolStripMenuItem, Me.SoundToolStripMenuItem, Me.ToolStripSeparator3, Me.RemoveToolStripMenuItem})
        Me.PostContext.Name = "PostContext"
        Me.PostContext.Size = New System.Drawing.Size(165, 198)
        '
        'OnTopToolStripMenuItem
        '
        Me.OnTopToolStripMenuItem.CheckOnClick = True
        Me.OnTopToolStripMenuItem.Name = "OnTopToolStripMenuItem"
        Me.OnTopToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.OnTopToolStripMenuItem.Text = "Always On Top"
        '
        'InTrayToolStripMenuItem
        '
        Me.InTrayToolStripMenuItem.Name = "InTrayToolStripMenuItem"
        Me.InTrayToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.InTrayToolStripMenuItem.Text = "Put In Tray"
        '
        'PinOnDeskTopToolStripMenuItem
        '
        Me.PinOnDeskTopToolStripMenuItem.CheckOnClick = True
        Me.PinOnDeskTopToolStripMenuItem.Name = "PinOnDeskTopToolStripMenuItem"
        Me.PinOnDeskTopToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.PinOnDeskTopToolStripMenuItem.Text = "Pin on Desktop"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(161, 6)
        '
        'BackColorToolStripMenuItem
        '
        Me.BackColorToolStripMenuItem.Name = "BackColorToolStripMenuItem"
        Me.BackColorToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.BackColorToolStripMenuItem.Text = "Set Back Color"
        '
        'ForeColorToolStripMenuItem
        '
        Me.ForeColorToolStripMenuItem.Name = "ForeColorToolStripMenuItem"
        Me.ForeColorToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.ForeColorToolStripMenuItem.Text = "Set Fore Color"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(161, 6)
        '
        'SetupToolStripMenuItem
        '
        Me.SetupToolStripMenuItem.Name = "SetupToolStripMenuItem"
        Me.SetupToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.SetupToolStripMenuItem.Text = "Reminder Setup"
        '
        'SoundToolStripMenuItem
        '
        Me.SoundToolStripMenuItem.Name = "SoundToolStripMenuItem"
        Me.SoundToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.SoundToolStripMenuItem.Text = "Reminder Sound"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(161, 6)
        '
        'RemoveToolStripMenuItem
        '
        Me.RemoveToolStripMenuItem.Name = "RemoveToolStripMenuItem"
        Me.RemoveToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.RemoveToolStripMenuItem.Text = "Remove"
        '
        'tMemo
        '
        Me.tMemo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tMemo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tMemo.Location = New System.Drawing.Point(0, 20)
        Me.tMemo.Multiline = True
        Me.tMemo.Name = "tMemo"
        Me.tMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tMemo.Size = New System.Drawing.Size(184, 141)
        Me.tMemo.TabIndex = 1
        '
        'ColorD
        '
        Me.ColorD.AnyColor = True
        Me.ColorD.FullOpen = True
        '
        'psound
        '
        Me.psound.Filter = "Wav Files|*.wav;"
        '
        'pTimer
        '
        Me.pTimer.Enabled = True
        Me.pTimer.Interval = 1000
        '
        'Post
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(184, 161)
        Me.ContextMenuStrip = Me.PostContext
        Me.ControlBox = False
        Me.Controls.Add(Me.tMemo)
        Me.Controls.Add(Me.tName)
        Me.Location = New System.Drawing.Point(100, 100)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(120, 100)
        Me.Name = "Post"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Note"
        Me.PostContext.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tName As System.Windows.Forms.TextBox
    Friend WithEvents tMemo As System.Windows.Forms.TextBox
    Friend WithEvents PostContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OnTopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InTrayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PinOnDeskTopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BackColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ForeColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SoundToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RemoveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorD As System.Windows.Forms.ColorDialog
    Friend WithEvents psound As System.Windows.Forms.OpenFileDialog
    Friend WithEvents pTimer As System.Windows.Forms.Timer
End Class
