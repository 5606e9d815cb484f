<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Trail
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
        Me.lTrail = New System.Windows.Forms.Label
        Me.butGoOn = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lTrail
        '
        Me.lTrail.AutoSize = True
        Me.lTrail.Location = New System.Drawing.Point(59, 23)
        Me.lTrail.Name = "lTrail"
        Me.lTrail.Size = New System.Drawing.Size(167, 13)
        Me.lTrail.TabIndex = 0
        Me.lTrail.Text = "Your trail version ends in {0} days."
        '
        'butGoOn
        '
        Me.butGoOn.Location = New System.Drawing.Point(64, 61)
        Me.butGoOn.Name = "butGoOn"
        Me.butGoOn.Size = New System.Drawing.Size(157, 23)
        Me.butGoOn.TabIndex = 1
        Me.butGoOn.Text = "I will keep trying out ..."
        Me.butGoOn.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(59, 102)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(173, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Activate your copy in the tray menu"
        '
        'Trail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 124)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.butGoOn)
        Me.Controls.Add(Me.lTrail)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Trail"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Trail"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lTrail As System.Windows.Forms.Label
    Friend WithEvents butGoOn As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
