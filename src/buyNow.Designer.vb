<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class buyNow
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
        Me.BuyWebBrowser = New System.Windows.Forms.WebBrowser
        Me.SuspendLayout()
        '
        'BuyWebBrowser
        '
        Me.BuyWebBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BuyWebBrowser.Location = New System.Drawing.Point(0, 0)
        Me.BuyWebBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.BuyWebBrowser.Name = "BuyWebBrowser"
        Me.BuyWebBrowser.Size = New System.Drawing.Size(284, 264)
        Me.BuyWebBrowser.TabIndex = 0
        Me.BuyWebBrowser.Url = New System.Uri("http://www.vendor.example", System.UriKind.Absolute)
        '
        'buyNow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 264)
        Me.Controls.Add(Me.BuyWebBrowser)
        Me.Name = "buyNow"
        Me.Text = "Buy Remember ALL"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BuyWebBrowser As System.Windows.Forms.WebBrowser
End Class
