<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShoppingList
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
        Me.ItemPanel = New System.Windows.Forms.FlowLayoutPanel
        Me.AddBut = New System.Windows.Forms.Button
        Me.ShopLContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OnTopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InTrayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PinOnDeskTopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.BackColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ForeColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.RemoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ColorD = New System.Windows.Forms.ColorDialog
        Me.ShopLContext.SuspendLayout()
        Me.SuspendLayout()
        '
        'tName
        '
        Me.tName.Dock = System.Windows.Forms.DockStyle.Top
        Me.tName.Location = New System.Drawing.Point(0, 0)
        Me.tName.Name = "tName"
        Me.tName.Size = New System.Drawing.Size(304, 20)
        Me.tName.TabIndex = 0
        '
        'ItemPanel
        '
        Me.ItemPanel.AutoScroll = True
        Me.ItemPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemPanel.ContextMenuStrip = Me.ShopLContext
        Me.ItemPanel.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.ItemPanel.Location = New System.Drawing.Point(0, 20)
        Me.ItemPanel.Name = "ItemPanel"
        Me.ItemPanel.Size = New System.Drawing.Size(304, 153)
        Me.ItemPanel.TabIndex = 1
        Me.ItemPanel.WrapContents = False
        '
        'AddBut
        '
        Me.AddBut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AddBut.Location = New System.Drawing.Point(0, 173)
        Me.AddBut.Name = "AddBut"
        Me.AddBut.Size = New System.Drawing.Size(304, 23)
        Me.AddBut.TabIndex = 2
        Me.AddBut.Text = "Add Item"
        Me.AddBut.UseVisualStyleBackColor = True
        '
        'ShopLContext
        '
        Me.ShopLContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OnTopToolStripMenuItem, Me.InTrayToolStripMenuItem, Me.PinOnDeskTopToolStripMenuItem, Me.ToolStripSeparator1, Me.BackColorToolStripMenuItem, Me.ForeColorToolStripMenuItem, Me.ToolStripSeparator2, Me.RemoveToolStripMenuItem})
        Me.ShopLContext.Name = "ShopLContext"
        Me.ShopLContext.Size = New System.Drawing.Size(154, 148)
        '
        'OnTopToolStripMenuItem
        '
        Me.OnTopToolStripMenuItem.CheckOnClick = True
        Me.OnTopToolStripMenuItem.Name = "OnTopToolStripMenuItem"
        Me.OnTopToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.OnTopToolStripMenuItem.Text = "Always On Top"
        '
        'InTrayToolStripMenuItem
        '
        Me.InTrayToolStripMenuItem.Name = "InTrayToolStripMenuItem"
        Me.InTrayToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.InTrayToolStripMenuItem.Text = "Put In Tray"
        '
        'PinOnDeskTopToolStripMenuItem
        '
        Me.PinOnDeskTopToolStripMenuItem.CheckOnClick = True
        Me.PinOnDeskTopToolStripMenuItem.Name = "PinOnDeskTopToolStripMenuItem"
        Me.PinOnDeskTopToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.PinOnDeskTopToolStripMenuItem.Text = "Pin on Desktop"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(150, 6)
        '
        'BackColorToolStripMenuItem
        '
        Me.BackColorToolStripMenuItem.Name = "BackColorToolStripMenuItem"
        Me.BackColorToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.BackColorToolStripMenuItem.Text = "Set Back Color"
        '
        'ForeColorToolStripMenuItem
        '
        Me.ForeColorToolStripMenuItem.Name = "ForeColorToolStripMenuItem"
        Me.ForeColorToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.ForeColorToolStripMenuItem.Text = "Set Fore Color"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(150, 6)
        '
        'RemoveToolStripMenuItem
        '
        Me.RemoveToolStripMenuItem.Name = "RemoveToolStripMenuItem"
        Me.RemoveToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.RemoveToolStripMenuItem.Text = "Remove"
        '
        'ColorD
        '
        Me.ColorD.AnyColor = True
        Me.ColorD.FullOpen = True
        '
        'ShoppingList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(304, 196)
        Me.ContextMenuStrip = Me.ShopLContext
        Me.ControlBox = False
        Me.Controls.Add(Me.ItemPanel)
        Me.Controls.Add(Me.AddBut)
        Me.Controls.Add(Me.tName)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ShoppingList"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Shoppinglist"
        Me.ShopLContext.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tName As System.Windows.Forms.TextBox
    Friend WithEvents ItemPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents AddBut As System.Windows.Forms.Button
    Friend WithEvents ShopLContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OnTopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InTrayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PinOnDeskTopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BackColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ForeColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RemoveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorD As System.Windows.Forms.ColorDialog
End Class
