''' <summary>
''' Edits one reminder in ReminderBulk.Rems, chosen by the index given to Init. Init copies the
''' entry's name, flags and end date into the controls. Each change handler then writes its
''' control's value straight back into that entry, so edits take effect at once. Init must run
''' first, because every handler indexes Rems with the id it stores.
''' </summary>
Public Class uReminder
    ''' <summary>
    ''' Index into ReminderBulk.Rems of the shown reminder, set by Init.
    ''' </summary>
    Private id As Integer


    Public Sub Init(ByVal fid As Integer)
        ' Stored before any control is set, because setting the check boxes raises their
        ' CheckedChanged handlers, which write back through id.
        id = fid
        ReminderName.Text = ReminderBulk.Rems.Item(fid).rName
        rName.Text = ReminderBulk.Rems.Item(fid).rName
        OnTopCheck.Checked = ReminderBulk.Rems.Item(fid).OnTop
        ShowDateCheck.Checked = ReminderBulk.Rems.Item(fid).ShowEnd
        onDeskTopCheck.Checked = ReminderBulk.Rems.Item(fid).OndeskTop
        ShowAlwaysCheck.Checked = ReminderBulk.Rems.Item(fid).ShowAlways
        ' The pickers start at the current moment and keep it unless a usable end date is stored.
        AlarmDate.Value = Now
        AlarmTime.Value = Now
        If ReminderBulk.Rems.Item(fid).EndDate <> Nothing Then
            ' A Nothing date or a year of 1899 counts as no end date.
            If ReminderBulk.Rems.Item(fid).EndDate.Year <> 1899 Then
                AlarmDate.Value = ReminderBulk.Rems.Item(fid).EndDate
                AlarmTime.Value = ReminderBulk.Rems.Item(fid).EndDate

            End If
        End If

    End Sub

    Private Sub rName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rName.TextChanged
        ReminderBulk.Rems.Item(id).rName = rName.Text
    End Sub

    Private Sub OnTopCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnTopCheck.CheckedChanged
        ReminderBulk.Rems.Item(id).OnTop = OnTopCheck.Checked
    End Sub

    Private Sub ShowDateCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowDateCheck.CheckedChanged
        ReminderBulk.Rems.Item(id).ShowEnd = ShowDateCheck.Checked
    End Sub

    Private Sub onDeskTopCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles onDeskTopCheck.CheckedChanged
        ReminderBulk.Rems.Item(id).OndeskTop = onDeskTopCheck.Checked
    End Sub

    Private Sub setupBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setupBut.Click

        RemRepeat.Init(id, True)
        RemRepeat.ShowDialog()
        ' The dialog may have changed the end date, so it is read again with the same rules as
        ' Init.
        If ReminderBulk.Rems.Item(id).EndDate <> Nothing Then
            If ReminderBulk.Rems.Item(id).EndDate.Year <> 1899 Then
                AlarmDate.Value = ReminderBulk.Rems.Item(id).EndDate
                AlarmTime.Value = ReminderBulk.Rems.Item(id).EndDate

            End If
        End If

    End Sub

    Private Sub soundBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soundBut.Click
        Dim dr As DialogResult
        dr = rSound.ShowDialog()
        ' Cancelling the dialog leaves the stored sound unchanged.
        If dr = Windows.Forms.DialogResult.OK Then
            ReminderBulk.Rems.Item(id).Sound = rSound.FileName
        End If

    End Sub

    Private Sub ShowAlwaysCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowAlwaysCheck.CheckedChanged
        ReminderBulk.Rems.Item(id).ShowAlways = ShowAlwaysCheck.Checked
    End Sub
End Class
