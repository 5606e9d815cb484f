<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Activation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Activation))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Part1 = New System.Windows.Forms.TextBox()
        Me.Part2 = New System.Windows.Forms.TextBox()
        Me.Part3 = New System.Windows.Forms.TextBox()
        Me.Part4 = New System.Windows.Forms.TextBox()
        Me.okBut = New System.Windows.Forms.Button()
        Me.cancelBut = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(95, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(161, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Please enter the Activation code"
        '
        'Part1
        '
        Me.Part1.Location = New System.Drawing.Point(100, 97)
        Me.Part1.MaxLength = 6
        Me.Part1.Name = "Part1"
        Me.Part1.Size = New System.Drawing.Size(67, 20)
        Me.Part1.TabIndex = 1
        '
        'Part2
        '
        Me.Part2.Location = New System.Drawing.Point(190, 97)
        Me.Part2.MaxLength = 6
        Me.Part2.Name = "Part2"
        Me.Part2.Size = New System.Drawing.Size(67, 20)
        Me.Part2.TabIndex = 2
        '
        'Part3
        '
        Me.Part3.Location = New System.Drawing.Point(280, 97)
        Me.Part3.MaxLength = 6
        Me.Part3.Name = "Part3"
        Me.Part3.Size = New System.Drawing.Size(67, 20)
        Me.Part3.TabIndex = 3
        '
        'Part4
        '
        Me.Part4.Location = New System.Drawing.Point(370, 97)
        Me.Part4.MaxLength = 6
        Me.Part4.Name = "Part4"
        Me.Part4.Size = New System.Drawing.Size(67, 20)
        Me.Part4.TabIndex = 4
        '
        'okBut
        '
        Me.okBut.Location = New System.Drawing.Point(154, 168)
        Me.okBut.Name = "okBut"
        Me.okBut.Size = New System.Drawing.Size(75, 23)
        Me.okBut.TabIndex = 5
        Me.okBut.Text = "Activate"
        Me.okBut.UseVisualStyleBackColor = True
        '
        'cancelBut
        '
        Me.cancelBut.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cancelBut.Location = New System.Drawing.Point(305, 168)
        Me.cancelBut.Name = "cancelBut"
        Me.cancelBut.Size = New System.Drawing.Size(75, 23)
        Me.cancelBut.TabIndex = 6
        Me.cancelBut.Text = "Cancel"
        Me.cancelBut.UseVisualStyleBackColor = True
        '
        'Activation
        '
        Me.AcceptButton = Me.okBut
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cancelBut
        Me.ClientSize = New System.Drawing.Size(536, 264)
        Me.Controls.Add(Me.cancelBut)
        Me.Controls.Add(Me.okBut)
        Me.Controls.Add(Me.Part4)
        Me.Controls.Add(Me.Part3)
        Me.Controls.Add(Me.Part2)
        Me.Controls.Add(Me.Part1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Activation"
        Me.Text = "Activate Remember All"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Part1 As System.Windows.Forms.TextBox
    Friend WithEvents Part2 As System.Windows.Forms.TextBox
    Friend WithEvents Part3 As System.Windows.Forms.TextBox
    Friend WithEvents Part4 As System.Windows.Forms.TextBox
    Friend WithEvents okBut As System.Windows.Forms.Button
    Friend WithEvents cancelBut As System.Windows.Forms.Button
End Class
