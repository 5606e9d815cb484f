''' <summary>
''' Edits one entry of fBalk.Clocks, chosen by the index passed to Init. Init fills the time zone
''' list with the system zone Ids and copies the entry's settings into the controls. Each change
''' handler then writes its control's value straight back to the entry at that index.
''' </summary>
Public Class uClock
    Private id As Integer

    Public Sub Init(ByVal fid As Integer)
        Dim tmz As System.Collections.ObjectModel.ReadOnlyCollection(Of System.TimeZoneInfo) = System.TimeZoneInfo.GetSystemTimeZones
        For i As Integer = 0 To tmz.Count - 1
            Me.cTimeZone.Items.Add(tmz.Item(i).Id)
        Next

        ' The index is stored before any control is set, because setting Text or Checked fires the
        ' handlers below, which would otherwise write the loaded values into entry 0.
        id = fid
        ClockName.Text = fBalk.Clocks(fid).cName
        Me.cName.Text = fBalk.Clocks(fid).cName
        Me.OnTopCheck.Checked = fBalk.Clocks(fid).OnTop
        Me.ShowDateCheck.Checked = fBalk.Clocks(fid).ShowDate
        Me.cTimeZone.Text = fBalk.Clocks(fid).TimeZone
        ' Set last, so a pinned clock's handler clears the on-top box, and through its handler the
        ' entry's OnTop, even if OnTop was loaded as true.
        Me.onDeskTopCheck.Checked = fBalk.Clocks(fid).OndeskTop
    End Sub

    Private Sub cTimeZone_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cTimeZone.TextChanged
        fBalk.Clocks(id).TimeZone = Me.cTimeZone.Text
    End Sub

    Private Sub cName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cName.TextChanged
        fBalk.Clocks(id).cName = Me.cName.Text
    End Sub

    Private Sub OnTopCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnTopCheck.CheckedChanged
        fBalk.Clocks(id).OnTop = Me.OnTopCheck.Checked
    End Sub

    Private Sub ShowDateCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowDateCheck.CheckedChanged
        fBalk.Clocks(id).ShowDate = Me.ShowDateCheck.Checked
    End Sub

    Private Sub onDeskTopCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles onDeskTopCheck.CheckedChanged
        fBalk.Clocks(id).OndeskTop = Me.onDeskTopCheck.Checked
        ' Pinning clears on-top, as the clock's own OndeskTop does; unchecking leaves it.
        If Me.onDeskTopCheck.Checked Then OnTopCheck.Checked = False
    End Sub
End Class
