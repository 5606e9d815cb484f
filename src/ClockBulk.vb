''' <summary>
''' Adds one uClock editor for each entry in fBalk.Clocks, stacked down the form, and calls
''' fBalk.SaveAllClocks on closing.
''' </summary>
Public Class ClockBulk

    Private Sub ClockBulk_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        fBalk.SaveAllClocks()
    End Sub

    Private Sub ClockBulk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            For i As Integer = 0 To fBalk.Clocks.Count - 1
                Dim clock As New uClock
                Me.Controls.Add(clock)
                ' Rows start 10 pixels down; with 80-pixel editors, index 2 gets Top 170.
                clock.Top = ((clock.Height * i) + 10)
                clock.Left = 5
                clock.Init(i)
            Next
        Catch
        End Try
    End Sub
End Class
