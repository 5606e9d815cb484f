''' <summary>
''' Edits one entry of TimerBulk.tims. Init binds the control to an index and loads that timer's
''' name, flags and start time. The handlers then push name and flag changes back into that same
''' timer.
''' </summary>
Public Class uTimer
    Dim ID As Integer

    Public Sub Init(ByVal tid As Integer)
        ' Must precede the assignments below, since they fire the change handlers that index by
        ' ID.
        ID = tid
        cName.Text = TimerBulk.tims.Item(tid).Name
        TimerName.Text = TimerBulk.tims.Item(tid).Name
        OnTopCheck.Checked = TimerBulk.tims.Item(tid).OnTop
        ShowMeCheck.Checked = TimerBulk.tims.Item(tid).ShowMe
        ' Read-only display; no handler writes it back.
        lStartTime.Text = TimerBulk.tims.Item(tid).StartTime

    End Sub


    Private Sub cName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cName.TextChanged
        TimerBulk.tims.Item(ID).Name = cName.Text
    End Sub

    Private Sub OnTopCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnTopCheck.CheckedChanged
        TimerBulk.tims.Item(ID).OnTop = OnTopCheck.Checked
    End Sub

    Private Sub ShowMeCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowMeCheck.CheckedChanged
        TimerBulk.tims.Item(ID).ShowMe = ShowMeCheck.Checked
    End Sub
End Class
