<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uShoppingList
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
        Me.ShoppingListName = New System.Windows.Forms.GroupBox
        Me.onDeskTopCheck = New System.Windows.Forms.RadioButton
        Me.OnTopCheck = New System.Windows.Forms.RadioButton
        Me.rName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lAantal = New System.Windows.Forms.Label
        Me.ShoppingListName.SuspendLayout()
        Me.SuspendLayout()
        '
        'ShoppingListName
        '
        Me.ShoppingListName.Controls.Add(Me.lAantal)
        Me.ShoppingListName.Controls.Add(Me.Label2)
        Me.ShoppingListName.Controls.Add(Me.onDeskTopCheck)
        Me.ShoppingListName.Controls.Add(Me.OnTopCheck)
        Me.ShoppingListName.Controls.Add(Me.rName)
        Me.ShoppingListName.Controls.Add(Me.Label1)
        Me.ShoppingListName.Location = New System.Drawing.Point(2, 2)
        Me.ShoppingListName.Name = "ShoppingListName"
        Me.ShoppingListName.Size = New System.Drawing.Size(517, 91)
        Me.ShoppingListName.TabIndex = 3
        Me.ShoppingListName.TabStop = False
        Me.ShoppingListName.Text = "Note Name"
        '
        'onDeskTopCheck
        '
        Me.onDeskTopCheck.AutoSize = True
        Me.onDeskTopCheck.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.onDeskTopCheck.Location = New System.Drawing.Point(394, 28)
        Me.onDeskTopCheck.Name = "onDeskTopCheck"
        Me.onDeskTopCheck.Size = New System.Drawing.Size(98, 17)
        Me.onDeskTopCheck.TabIndex = 14
        Me.onDeskTopCheck.TabStop = True
        Me.onDeskTopCheck.Text = "Pin on Desktop"
        Me.onDeskTopCheck.UseVisualStyleBackColor = True
        '
        'OnTopCheck
        '
        Me.OnTopCheck.AutoSize = True
        Me.OnTopCheck.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OnTopCheck.Location = New System.Drawing.Point(280, 28)
        Me.OnTopCheck.Name = "OnTopCheck"
        Me.OnTopCheck.Size = New System.Drawing.Size(91, 17)
        Me.OnTopCheck.TabIndex = 13
        Me.OnTopCheck.TabStop = True
        Me.OnTopCheck.Text = "Always on top"
        Me.OnTopCheck.UseVisualStyleBackColor = True
        '
        'rName
        '
        Me.rName.Location = New System.Drawing.Point(116, 29)
        Me.rName.Name = "rName"
        Me.rName.Size = New System.Drawing.Size(140, 20)
        Me.rName.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "List Name :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(26, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 13)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "# List Items :"
        '
        'lAantal
        '
        Me.lAantal.AutoSize = True
        Me.lAantal.Location = New System.Drawing.Point(113, 65)
        Me.lAantal.Name = "lAantal"
        Me.lAantal.Size = New System.Drawing.Size(13, 13)
        Me.lAantal.TabIndex = 16
        Me.lAantal.Text = "0"
        '
        'uShoppingList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ShoppingListName)
        Me.Name = "uShoppingList"
        Me.Size = New System.Drawing.Size(520, 103)
        Me.ShoppingListName.ResumeLayout(False)
        Me.ShoppingListName.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ShoppingListName As System.Windows.Forms.GroupBox
    Friend WithEvents onDeskTopCheck As System.Windows.Forms.RadioButton
    Friend WithEvents OnTopCheck As System.Windows.Forms.RadioButton
    Friend WithEvents rName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lAantal As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
