<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fBalk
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fBalk))
        Me.MainSysTray = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.MainMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ShowTimebarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClocksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddClockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MyClocksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemindersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddReminderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MyRemindersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddTimerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MyTimersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddNoteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MyNotesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddShoppinglistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MyShoppinglistsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ActivateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ClockTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ClockToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ClocksBut = New System.Windows.Forms.Button()
        Me.ClockMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddClockToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MyClocksToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.reminder3 = New System.Windows.Forms.Button()
        Me.reminderbut = New System.Windows.Forms.Button()
        Me.ReminderMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddReminderToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MyRemindersToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.reminder2 = New System.Windows.Forms.Button()
        Me.reminder1 = New System.Windows.Forms.Button()
        Me.RemToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Button()
        Me.Timerbut = New System.Windows.Forms.Button()
        Me.TimerMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddTimerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MyTimersToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Post3 = New System.Windows.Forms.Button()
        Me.postBut = New System.Windows.Forms.Button()
        Me.Post2 = New System.Windows.Forms.Button()
        Me.Post1 = New System.Windows.Forms.Button()
        Me.postMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddNoteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MyNotesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PostToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.sl3 = New System.Windows.Forms.Button()
        Me.slBut = New System.Windows.Forms.Button()
        Me.sl2 = New System.Windows.Forms.Button()
        Me.sl1 = New System.Windows.Forms.Button()
        Me.ShopListMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddShoplistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MyShoplistsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.slToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.clock3 = New System.Windows.Forms.Button()
        Me.clock2 = New System.Windows.Forms.Button()
        Me.clock1 = New System.Windows.Forms.Button()
        Me.BuyNowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainMenu.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClockMenu.SuspendLayout()
        Me.ReminderMenu.SuspendLayout()
        Me.TimerMenu.SuspendLayout()
        Me.postMenu.SuspendLayout()
        Me.ShopListMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainSysTray
        '
        Me.MainSysTray.BalloonTipText = "Remember All"
        Me.MainSysTray.ContextMenuStrip = Me.MainMenu
        Me.MainSysTray.Icon = CType(resources.GetObject("MainSysTray.Icon"), System.Drawing.Icon)
        Me.MainSysTray.Text = "Remember All"
        Me.MainSysTray.Visible = True
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowTimebarToolStripMenuItem, Me.ClocksToolStripMenuItem, Me.RemindersToolStripMenuItem, Me.TimersToolStripMenuItem, Me.NotesToolStripMenuItem, Me.ToolStripMenuItem1, Me.ToolStripSeparator1, Me.BuyNowToolStripMenuItem, Me.ActivateToolStripMenuItem, Me.HelpToolStripMenuItem, Me.ToolStripSeparator2, Me.ExitToolStripMenuItem})
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(153, 258)
        '
        'ShowTimebarToolStripMenuItem
        '
        Me.ShowTimebarToolStripMenuItem.Checked = True
        Me.ShowTimebarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowTimebarToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ShowTimebarToolStripMenuItem.Image = CType(resources.GetObject("ShowTimebarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ShowTimebarToolStripMenuItem.Name = "ShowTimebarToolStripMenuItem"
        Me.ShowTimebarToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ShowTimebarToolStripMenuItem.Text = "Show Timebar"
        '
        'ClocksToolStripMenuItem
        '
        Me.ClocksToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddClockToolStripMenuItem, Me.MyClocksToolStripMenuItem})
        Me.ClocksToolStripMenuItem.Image = CType(resources.GetObject("ClocksToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ClocksToolStripMenuItem.Name = "ClocksToolStripMenuItem"
        Me.ClocksToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ClocksToolStripMenuItem.Text = "Clocks"
        '
        'AddClockToolStripMenuItem
        '
        Me.AddClockToolStripMenuItem.Image = CType(resources.GetObject("AddClockToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AddClockToolStripMenuItem.Name = "AddClockToolStripMenuItem"
        Me.AddClockToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.AddClockToolStripMenuItem.Text = "Add Clock"
        '
        'MyClocksToolStripMenuItem
        '
        Me.MyClocksToolStripMenuItem.Image = CType(resources.GetObject("MyClocksToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MyClocksToolStripMenuItem.Name = "MyClocksToolStripMenuItem"
        Me.MyClocksToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.MyClocksToolStripMenuItem.Text = "My Clocks"
        '
        'RemindersToolStripMenuItem
        '
        Me.RemindersToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddReminderToolStripMenuItem, Me.MyRemindersToolStripMenuItem})
        Me.RemindersToolStripMenuItem.Image = CType(resources.GetObject("RemindersToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RemindersToolStripMenuItem.Name = "RemindersToolStripMenuItem"
        Me.RemindersToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.RemindersToolStripMenuItem.Text = "Reminders"
        '
        'AddReminderToolStripMenuItem
        '
        Me.AddReminderToolStripMenuItem.Image = CType(resources.GetObject("AddReminderToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AddReminderToolStripMenuItem.Name = "AddReminderToolStripMenuItem"
        Me.AddReminderToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.AddReminderToolStripMenuItem.Text = "Add Reminder"
        '
        'MyRemindersToolStripMenuItem
        '
        Me.MyRemindersToolStripMenuItem.Image = CType(resources.GetObject("MyRemindersToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MyRemindersToolStripMenuItem.Name = "MyRemindersToolStripMenuItem"
        Me.MyRemindersToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.MyRemindersToolStripMenuItem.Text = "My Reminders"
        '
        'TimersToolStripMenuItem
        '
        Me.TimersToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddTimerToolStripMenuItem, Me.MyTimersToolStripMenuItem})
        Me.TimersToolStripMenuItem.Image = CType(resources.GetObject("TimersToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TimersToolStripMenuItem.Name = "TimersToolStripMenuItem"
        Me.TimersToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.TimersToolStripMenuItem.Text = "Timers"
        '
        'AddTimerToolStripMenuItem
        '
        Me.AddTimerToolStripMenuItem.Image = CType(resources.GetObject("AddTimerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AddTimerToolStripMenuItem.Name = "AddTimerToolStripMenuItem"
        Me.AddTimerToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.AddTimerToolStripMenuItem.Text = "Add Timer"
        '
        'MyTimersToolStripMenuItem
        '
        Me.MyTimersToolStripMenuItem.Image = CType(resources.GetObject("MyTimersToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MyTimersToolStripMenuItem.Name = "MyTimersToolStripMenuItem"
        Me.MyTimersToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.MyTimersToolStripMenuItem.Text = "My Timers"
        '
        'NotesToolStripMenuItem
        '
        Me.NotesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNoteToolStripMenuItem, Me.MyNotesToolStripMenuItem})
        Me.NotesToolStripMenuItem.Image = CType(resources.GetObject("NotesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NotesToolStripMenuItem.Name = "NotesToolStripMenuItem"
        Me.NotesToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.NotesToolStripMenuItem.Text = "Notes"
        '
        'AddNoteToolStripMenuItem
        '
        Me.AddNoteToolStripMenuItem.Image = CType(resources.GetObject("AddNoteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AddNoteToolStripMenuItem.Name = "AddNoteToolStripMenuItem"
        Me.AddNoteToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.AddNoteToolStripMenuItem.Text = "Add Note"
        '
        'MyNotesToolStripMenuItem
        '
        Me.MyNotesToolStripMenuItem.Image = CType(resources.GetObject("MyNotesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MyNotesToolStripMenuItem.Name = "MyNotesToolStripMenuItem"
        Me.MyNotesToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.MyNotesToolStripMenuItem.Text = "My Notes"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddShoppinglistToolStripMenuItem, Me.MyShoppinglistsToolStripMenuItem})
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItem1.Text = "Shoppinglists"
        '
        'AddShoppinglistToolStripMenuItem
        '
        Me.AddShoppinglistToolStripMenuItem.Image = CType(resources.GetObject("AddShoppinglistToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AddShoppinglistToolStripMenuItem.Name = "AddShoppinglistToolStripMenuItem"
        Me.AddShoppinglistToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.AddShoppinglistToolStripMenuItem.Text = "Add Shoppinglist"
        '
        'MyShoppinglistsToolStripMenuItem
        '
        Me.MyShoppinglistsToolStripMenuItem.Image = CType(resources.GetObject("MyShoppinglistsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MyShoppinglistsToolStripMenuItem.Name = "MyShoppinglistsToolStripMenuItem"
        Me.MyShoppinglistsToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.MyShoppinglistsToolStripMenuItem.Text = "My Shoppinglists"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(149, 6)
        '
        'ActivateToolStripMenuItem
        '
        Me.ActivateToolStripMenuItem.Name = "ActivateToolStripMenuItem"
        Me.ActivateToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ActivateToolStripMenuItem.Text = "Activate"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Image = CType(resources.GetObject("HelpToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(149, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = CType(resources.GetObject("ExitToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 25)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'ClockToolTip
        '
        Me.ClockToolTip.AutomaticDelay = 0
        '
        'ClocksBut
        '
        Me.ClocksBut.Location = New System.Drawing.Point(229, 1)
        Me.ClocksBut.Name = "ClocksBut"
        Me.ClocksBut.Size = New System.Drawing.Size(10, 23)
        Me.ClocksBut.TabIndex = 4
        Me.ClocksBut.Text = "Button1"
        Me.ClocksBut.UseVisualStyleBackColor = True
        '
        'ClockMenu
        '
        Me.ClockMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddClockToolStripMenuItem1, Me.MyClocksToolStripMenuItem1})
        Me.ClockMenu.Name = "ClockMenu"
        Me.ClockMenu.Size = New System.Drawing.Size(130, 48)
        '
        'AddClockToolStripMenuItem1
        '
        Me.AddClockToolStripMenuItem1.Image = CType(resources.GetObject("AddClockToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.AddClockToolStripMenuItem1.Name = "AddClockToolStripMenuItem1"
        Me.AddClockToolStripMenuItem1.Size = New System.Drawing.Size(129, 22)
        Me.AddClockToolStripMenuItem1.Text = "Add Clock"
        '
        'MyClocksToolStripMenuItem1
        '
        Me.MyClocksToolStripMenuItem1.Image = CType(resources.GetObject("MyClocksToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.MyClocksToolStripMenuItem1.Name = "MyClocksToolStripMenuItem1"
        Me.MyClocksToolStripMenuItem1.Size = New System.Drawing.Size(129, 22)
        Me.MyClocksToolStripMenuItem1.Text = "My Clocks"
        '
        'reminder3
        '
        Me.reminder3.AllowDrop = True
        Me.reminder3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.reminder3.Location = New System.Drawing.Point(402, 0)
        Me.reminder3.Name = "reminder3"
        Me.reminder3.Size = New System.Drawing.Size(77, 24)
        Me.reminder3.TabIndex = 7
        Me.reminder3.Text = "..."
        Me.reminder3.UseVisualStyleBackColor = True
        Me.reminder3.Visible = False
        '
        'reminderbut
        '
        Me.reminderbut.Location = New System.Drawing.Point(482, 1)
        Me.reminderbut.Name = "reminderbut"
        Me.reminderbut.Size = New System.Drawing.Size(10, 23)
        Me.reminderbut.TabIndex = 8
        Me.reminderbut.Text = "Button1"
        Me.reminderbut.UseVisualStyleBackColor = True
        '
        'ReminderMenu
        '
        Me.ReminderMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddReminderToolStripMenuItem1, Me.MyRemindersToolStripMenuItem1})
        Me.ReminderMenu.Name = "ReminderMenu"
        Me.ReminderMenu.Size = New System.Drawing.Size(151, 48)
        '
        'AddReminderToolStripMenuItem1
        '
        Me.AddReminderToolStripMenuItem1.Image = CType(resources.GetObject("AddReminderToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.AddReminderToolStripMenuItem1.Name = "AddReminderToolStripMenuItem1"
        Me.AddReminderToolStripMenuItem1.Size = New System.Drawing.Size(150, 22)
        Me.AddReminderToolStripMenuItem1.Text = "Add Reminder"
        '
        'MyRemindersToolStripMenuItem1
        '
        Me.MyRemindersToolStripMenuItem1.Image = CType(resources.GetObject("MyRemindersToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.MyRemindersToolStripMenuItem1.Name = "MyRemindersToolStripMenuItem1"
        Me.MyRemindersToolStripMenuItem1.Size = New System.Drawing.Size(150, 22)
        Me.MyRemindersToolStripMenuItem1.Text = "My Reminders"
        '
        'reminder2
        '
        Me.reminder2.AllowDrop = True
        Me.reminder2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.reminder2.Location = New System.Drawing.Point(322, 0)
        Me.reminder2.Name = "reminder2"
        Me.reminder2.Size = New System.Drawing.Size(77, 24)
        Me.reminder2.TabIndex = 6
        Me.reminder2.Text = "..."
        Me.reminder2.UseVisualStyleBackColor = True
        Me.reminder2.Visible = False
        '
        'reminder1
        '
        Me.reminder1.AllowDrop = True
        Me.reminder1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.reminder1.Location = New System.Drawing.Point(242, 0)
        Me.reminder1.Name = "reminder1"
        Me.reminder1.Size = New System.Drawing.Size(77, 24)
        Me.reminder1.TabIndex = 5
        Me.reminder1.Text = "..."
        Me.reminder1.UseVisualStyleBackColor = True
        Me.reminder1.Visible = False
        '
        'RemToolTip
        '
        Me.RemToolTip.AutomaticDelay = 0
        '
        'Timer1
        '
        Me.Timer1.AllowDrop = True
        Me.Timer1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Timer1.Location = New System.Drawing.Point(495, 0)
        Me.Timer1.Name = "Timer1"
        Me.Timer1.Size = New System.Drawing.Size(67, 24)
        Me.Timer1.TabIndex = 9
        Me.Timer1.Text = "..."
        Me.Timer1.UseVisualStyleBackColor = True
        Me.Timer1.Visible = False
        '
        'Timerbut
        '
        Me.Timerbut.Location = New System.Drawing.Point(565, 1)
        Me.Timerbut.Name = "Timerbut"
        Me.Timerbut.Size = New System.Drawing.Size(10, 23)
        Me.Timerbut.TabIndex = 10
        Me.Timerbut.Text = "Button1"
        Me.Timerbut.UseVisualStyleBackColor = True
        '
        'TimerMenu
        '
        Me.TimerMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddTimerToolStripMenuItem1, Me.MyTimersToolStripMenuItem1})
        Me.TimerMenu.Name = "TimerMenu"
        Me.TimerMenu.Size = New System.Drawing.Size(131, 48)
        '
        'AddTimerToolStripMenuItem1
        '
        Me.AddTimerToolStripMenuItem1.Image = CType(resources.GetObject("AddTimerToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.AddTimerToolStripMenuItem1.Name = "AddTimerToolStripMenuItem1"
        Me.AddTimerToolStripMenuItem1.Size = New System.Drawing.Size(130, 22)
        Me.AddTimerToolStripMenuItem1.Text = "Add Timer"
        '
        'MyTimersToolStripMenuItem1
        '
        Me.MyTimersToolStripMenuItem1.Image = CType(resources.GetObject("MyTimersToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.MyTimersToolStripMenuItem1.Name = "MyTimersToolStripMenuItem1"
        Me.MyTimersToolStripMenuItem1.Size = New System.Drawing.Size(130, 22)
        Me.MyTimersToolStripMenuItem1.Text = "My Timers"
        '
        'TimToolTip
        '
        Me.TimToolTip.AutomaticDelay = 0
        '
        'Post3
        '
        Me.Post3.AllowDrop = True
        Me.Post3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Post3.Location = New System.Drawing.Point(717, 0)
        Me.Post3.Name = "Post3"
        Me.Post3.Size = New System.Drawing.Size(67, 24)
        Me.Post3.TabIndex = 13
        Me.Post3.Text = "..."
        Me.Post3.UseVisualStyleBackColor = True
        Me.Post3.Visible = False
        '
        'postBut
        '
        Me.postBut.Location = New System.Drawing.Point(786, 1)
        Me.postBut.Name = "postBut"
        Me.postBut.Size = New System.Drawing.Size(10, 23)
        Me.postBut.TabIndex = 14
        Me.postBut.Text = "Button1"
        Me.postBut.UseVisualStyleBackColor = True
        '
        'Post2
        '
        Me.Post2.AllowDrop = True
        Me.Post2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Post2.Location = New System.Drawing.Point(647, 0)
        Me.Post2.Name = "Post2"
        Me.Post2.Size = New System.Drawing.Size(67, 24)
        Me.Post2.TabIndex = 12
        Me.Post2.Text = "..."
        Me.Post2.UseVisualStyleBackColor = True
        Me.Post2.Visible = False
        '
        'Post1
        '
        Me.Post1.AllowDrop = True
        Me.Post1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Post1.Location = New System.Drawing.Point(577, 0)
        Me.Post1.Name = "Post1"
        Me.Post1.Size = New System.Drawing.Size(67, 24)
        Me.Post1.TabIndex = 11
        Me.Post1.Text = "..."
        Me.Post1.UseVisualStyleBackColor = True
        Me.Post1.Visible = False
        '
        'postMenu
        '
        Me.postMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNoteToolStripMenuItem1, Me.MyNotesToolStripMenuItem1})
        Me.postMenu.Name = "postMenu"
        Me.postMenu.Size = New System.Drawing.Size(126, 48)
        '
        'AddNoteToolStripMenuItem1
        '
        Me.AddNoteToolStripMenuItem1.Image = CType(resources.GetObject("AddNoteToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.AddNoteToolStripMenuItem1.Name = "AddNoteToolStripMenuItem1"
        Me.AddNoteToolStripMenuItem1.Size = New System.Drawing.Size(125, 22)
        Me.AddNoteToolStripMenuItem1.Text = "Add Note"
        '
        'MyNotesToolStripMenuItem1
        '
        Me.MyNotesToolStripMenuItem1.Image = CType(resources.GetObject("MyNotesToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.MyNotesToolStripMenuItem1.Name = "MyNotesToolStripMenuItem1"
        Me.MyNotesToolStripMenuItem1.Size = New System.Drawing.Size(125, 22)
        Me.MyNotesToolStripMenuItem1.Text = "My Notes"
        '
        'PostToolTip
        '
        Me.PostToolTip.AutomaticDelay = 0
        '
        'sl3
        '
        Me.sl3.AllowDrop = True
        Me.sl3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.sl3.Location = New System.Drawing.Point(938, 0)
        Me.sl3.Name = "sl3"
        Me.sl3.Size = New System.Drawing.Size(67, 24)
        Me.sl3.TabIndex = 17
        Me.sl3.Text = "..."
        Me.sl3.UseVisualStyleBackColor = True
        Me.sl3.Visible = False
        '
        'slBut
        '
        Me.slBut.Location = New System.Drawing.Point(1008, 1)
        Me.slBut.Name = "slBut"
        Me.slBut.Size = New System.Drawing.Size(10, 23)
        Me.slBut.TabIndex = 18
        Me.slBut.Text = "Button1"
        Me.slBut.UseVisualStyleBackColor = True
        '
        'sl2
        '
        Me.sl2.AllowDrop = True
        Me.sl2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.sl2.Location = New System.Drawing.Point(868, 0)
        Me.sl2.Name = "sl2"
        Me.sl2.Size = New System.Drawing.Size(67, 24)
        Me.sl2.TabIndex = 16
        Me.sl2.Text = "..."
        Me.sl2.UseVisualStyleBackColor = True
        Me.sl2.Visible = False
        '
        'sl1
        '
        Me.sl1.AllowDrop = True
        Me.sl1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.sl1.Location = New System.Drawing.Point(798, 0)
        Me.sl1.Name = "sl1"
        Me.sl1.Size = New System.Drawing.Size(67, 24)
        Me.sl1.TabIndex = 15
        Me.sl1.Text = "..."
        Me.sl1.UseVisualStyleBackColor = True
        Me.sl1.Visible = False
        '
        'ShopListMenu
        '
        Me.ShopListMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddShoplistToolStripMenuItem, Me.MyShoplistsToolStripMenuItem})
        Me.ShopListMenu.Name = "ShopListMenu"
        Me.ShopListMenu.Size = New System.Drawing.Size(166, 48)
        '
        'AddShoplistToolStripMenuItem
        '
        Me.AddShoplistToolStripMenuItem.Image = CType(resources.GetObject("AddShoplistToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AddShoplistToolStripMenuItem.Name = "AddShoplistToolStripMenuItem"
        Me.AddShoplistToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.AddShoplistToolStripMenuItem.Text = "Add Shoppinglist"
        '
        'MyShoplistsToolStripMenuItem
        '
        Me.MyShoplistsToolStripMenuItem.Image = CType(resources.GetObject("MyShoplistsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MyShoplistsToolStripMenuItem.Name = "MyShoplistsToolStripMenuItem"
        Me.MyShoplistsToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.MyShoplistsToolStripMenuItem.Text = "My Shoppinglists"
        '
        'clock3
        '
        Me.clock3.AllowDrop = True
        Me.clock3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.clock3.Location = New System.Drawing.Point(159, 0)
        Me.clock3.Name = "clock3"
        Me.clock3.Size = New System.Drawing.Size(67, 24)
        Me.clock3.TabIndex = 21
        Me.clock3.Text = "..."
        Me.clock3.UseVisualStyleBackColor = True
        Me.clock3.Visible = False
        '
        'clock2
        '
        Me.clock2.AllowDrop = True
        Me.clock2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.clock2.Location = New System.Drawing.Point(90, 0)
        Me.clock2.Name = "clock2"
        Me.clock2.Size = New System.Drawing.Size(67, 24)
        Me.clock2.TabIndex = 20
        Me.clock2.Text = "..."
        Me.clock2.UseVisualStyleBackColor = True
        Me.clock2.Visible = False
        '
        'clock1
        '
        Me.clock1.AllowDrop = True
        Me.clock1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.clock1.Location = New System.Drawing.Point(21, 0)
        Me.clock1.Name = "clock1"
        Me.clock1.Size = New System.Drawing.Size(67, 24)
        Me.clock1.TabIndex = 19
        Me.clock1.Text = "..."
        Me.clock1.UseVisualStyleBackColor = True
        Me.clock1.Visible = False
        '
        'BuyNowToolStripMenuItem
        '
        Me.BuyNowToolStripMenuItem.Name = "BuyNowToolStripMenuItem"
        Me.BuyNowToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.BuyNowToolStripMenuItem.Text = "Buy Now"
        '
        'fBalk
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Info
        Me.ClientSize = New System.Drawing.Size(1073, 25)
        Me.ControlBox = False
        Me.Controls.Add(Me.clock3)
        Me.Controls.Add(Me.clock2)
        Me.Controls.Add(Me.clock1)
        Me.Controls.Add(Me.sl3)
        Me.Controls.Add(Me.slBut)
        Me.Controls.Add(Me.sl2)
        Me.Controls.Add(Me.sl1)
        Me.Controls.Add(Me.Post3)
        Me.Controls.Add(Me.postBut)
        Me.Controls.Add(Me.Post2)
        Me.Controls.Add(Me.Post1)
        Me.Controls.Add(Me.Timer1)
        Me.Controls.Add(Me.Timerbut)
        Me.Controls.Add(Me.reminder3)
        Me.Controls.Add(Me.reminderbut)
        Me.Controls.Add(Me.reminder2)
        Me.Controls.Add(Me.reminder1)
        Me.Controls.Add(Me.ClocksBut)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "fBalk"
        Me.ShowInTaskbar = False
        Me.Text = "All Time by Cylevio"
        Me.TopMost = True
        Me.MainMenu.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClockMenu.ResumeLayout(False)
        Me.ReminderMenu.ResumeLayout(False)
        Me.TimerMenu.ResumeLayout(False)
        Me.postMenu.ResumeLayout(False)
        Me.ShopListMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainSysTray As System.Windows.Forms.NotifyIcon
    Friend WithEvents MainMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ShowTimebarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClocksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddClockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MyClocksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemindersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddReminderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MyRemindersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddTimerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MyTimersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddNoteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MyNotesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddShoppinglistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MyShoppinglistsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClockTimer As System.Windows.Forms.Timer
    Friend WithEvents ClockToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ClocksBut As System.Windows.Forms.Button
    Friend WithEvents ClockMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddClockToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MyClocksToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents reminder3 As System.Windows.Forms.Button
    Friend WithEvents reminderbut As System.Windows.Forms.Button
    Friend WithEvents reminder2 As System.Windows.Forms.Button
    Friend WithEvents reminder1 As System.Windows.Forms.Button
    Friend WithEvents ReminderMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddReminderToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MyRemindersToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents Timer1 As System.Windows.Forms.Button
    Friend WithEvents Timerbut As System.Windows.Forms.Button
    Friend WithEvents TimerMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddTimerToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MyTimersToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents Post3 As System.Windows.Forms.Button
    Friend WithEvents postBut As System.Windows.Forms.Button
    Friend WithEvents Post2 As System.Windows.Forms.Button
    Friend WithEvents Post1 As System.Windows.Forms.Button
    Friend WithEvents postMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddNoteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MyNotesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PostToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents sl3 As System.Windows.Forms.Button
    Friend WithEvents slBut As System.Windows.Forms.Button
    Friend WithEvents sl2 As System.Windows.Forms.Button
    Friend WithEvents sl1 As System.Windows.Forms.Button
    Friend WithEvents ShopListMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddShoplistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MyShoplistsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents slToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActivateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents clock3 As System.Windows.Forms.Button
    Friend WithEvents clock2 As System.Windows.Forms.Button
    Friend WithEvents clock1 As System.Windows.Forms.Button
    Friend WithEvents BuyNowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
