<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uShopItem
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
        Me.slitem = New System.Windows.Forms.ComboBox()
        Me.slAantal = New System.Windows.Forms.NumericUpDown()
        Me.DelBut = New System.Windows.Forms.Button()
        CType(Me.slAantal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'slitem
        '
        Me.slitem.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.slitem.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.slitem.FormattingEnabled = True
        Me.slitem.Location = New System.Drawing.Point(6, 5)
        Me.slitem.Name = "slitem"
        Me.slitem.Size = New System.Drawing.Size(176, 21)
        Me.slitem.TabIndex = 0
        '
        'slAantal
        '
        Me.slAantal.Location = New System.Drawing.Point(188, 6)
        Me.slAantal.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.slAantal.Name = "slAantal"
        Me.slAantal.Size = New System.Drawing.Size(67, 20)
        Me.slAantal.TabIndex = 1
        Me.slAantal.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'DelBut
        '
        Me.DelBut.Location = New System.Drawing.Point(259, 6)
        Me.DelBut.Name = "DelBut"
        Me.DelBut.Size = New System.Drawing.Size(19, 20)
        Me.DelBut.TabIndex = 2
        Me.DelBut.Text = "X"
        Me.DelBut.UseVisualStyleBackColor = True
        '
        'uShopItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.DelBut)
        Me.Controls.Add(Me.slAantal)
        Me.Controls.Add(Me.slitem)
        Me.Name = "uShopItem"
        Me.Size = New System.Drawing.Size(280, 32)
        CType(Me.slAantal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents slitem As System.Windows.Forms.ComboBox
    Friend WithEvents slAantal As System.Windows.Forms.NumericUpDown
    Friend WithEvents DelBut As System.Windows.Forms.Button

End Class
