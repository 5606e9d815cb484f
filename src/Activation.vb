''' <summary>
''' Checks a code typed across four boxes; a match is saved through ERMdata.Params.Activate and
''' hides fBalk's activate and buy menu items, while a mismatch shows a warning and keeps the form
''' open. With ActivateOnEnd set, any close of this form ends the whole program.
''' </summary>
Public Class Activation

    Public ActivateOnEnd As Boolean

    Private Sub Activation_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If ActivateOnEnd Then
            ' End stops the program at once, so the tray icon is hidden beforehand.
            fBalk.MainSysTray.Visible = False
            End
        End If
    End Sub
    Private Sub Activation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub okBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okBut.Click
        ' Only the joined text is lower-cased for the test, so input case is ignored, but Activate
        ' receives the code as typed.
        Dim keyCode As String = Part1.Text + Part2.Text + Part3.Text + Part4.Text
        If keyCode.ToLower = "gfl007vdf194cmx555cdp308" Then
            ERMdata.Params.Activate(keyCode, "ok")
            fBalk.ActivateToolStripMenuItem.Visible = False
            fBalk.BuyNowToolStripMenuItem.Visible = False
            MsgBox("Thank you for activation our product, now you can use it with no limits. If you need support, please check our website.", MsgBoxStyle.Information)
            Me.Close()
        Else
            MsgBox("The activation code you entered is incorrect, please check it and try again.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub cancelBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelBut.Click
        Me.Close()
    End Sub
End Class
