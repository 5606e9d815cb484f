Public Class uPost
    Dim id As Integer

    Private Function Nodate() As Date
        Return Post.NoDate
    End Function

    Public Sub Init(ByVal fid As Integer)
        ' id is set first because assigning rName.Text and the check boxes below fires their
        ' change handlers, which write the same values back through id.
        id = fid
        PostName.Text = fBalk.Posts(fid).rName
        rName.Text = fBalk.Posts(fid).rName
        OnTopCheck.Checked = fBalk.Posts(fid).OnTop
        onDeskTopCheck.Checked = fBalk.Posts(fid).OndeskTop

        ' EndDate equal to Post.NoDate means the post has no end date, so the alarm panel is
        ' hidden; otherwise both pickers take the full EndDate value.
        If fBalk.Posts(fid).EndDate <> Nodate() Then
            alarmPanel.Visible = True
            AlarmDate.Value = fBalk.Posts(fid).EndDate
            AlarmTime.Value = fBalk.Posts(fid).EndDate

        Else
            alarmPanel.Visible = False

        End If
    End Sub

    Private Sub rName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rName.TextChanged
        fBalk.Posts(id).rName = rName.Text

    End Sub

    Private Sub OnTopCheck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OnTopCheck.CheckedChanged
        fBalk.Posts(id).OnTop = OnTopCheck.Checked

    End Sub

    Private Sub onDeskTopCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles onDeskTopCheck.CheckedChanged
        fBalk.Posts(id).OndeskTop = onDeskTopCheck.Checked
    End Sub

    Private Sub setupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setupBut.Click
        ' The repeat dialog may change EndDate, so after it closes the alarm panel is refreshed
        ' with the same test Init uses.
        PostRepeat.Init(id, True)
        PostRepeat.ShowDialog()
        If fBalk.Posts(id).EndDate <> Nodate() Then
            alarmPanel.Visible = True
            AlarmDate.Value = fBalk.Posts(id).EndDate
            AlarmTime.Value = fBalk.Posts(id).EndDate

        Else
            alarmPanel.Visible = False

        End If
    End Sub

    Private Sub soundBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soundBut.Click
        ' Sound changes only when the file dialog returns OK; cancelling keeps the previous file.
        Dim Result As DialogResult = psound.ShowDialog()

        If Result = System.Windows.Forms.DialogResult.OK Then
            fBalk.Posts(id).Sound = psound.FileName
        End If

    End Sub
End Class
